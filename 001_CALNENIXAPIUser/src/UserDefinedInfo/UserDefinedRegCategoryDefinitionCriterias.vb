' A typed collection of registration-category definition criteria records, built on the shared
' BusinessObjectCollection base and exposed through the IUserDefinedRegCategoryDefinitionCriterias
' interface. InitializeClass names the collection and looks up the concrete list and item types
' from their interfaces through [Global].App. InitializeSchema then describes the backing table
' column by column. Fill(CategoryId) narrows the base Filter to a single category before the base
' Fill runs. New entries go through CreateNew, which stamps AddedOn, and then through Add, whose
' returned index AddNew uses to read the stored entry back. The shared PropertyDescriptors
' function gives binding code the item type's properties without needing an instance.
Imports System
Imports System.Collections.Generic
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.Interface

Namespace UserDefinedInfo

    ''' <summary>
    ''' Marked Serializable and paired with the SerializationInfo constructor below, so instances
    ''' can be serialized through whatever support the base class provides. The class adds no fields
    ''' of its own to carry.
    ''' </summary>
    <Serializable()> _
     Public Class UserDefinedRegCategoryDefinitionCriterias
        Inherits CALNENIX.API.Core.BusinessObjectCollection
        Implements IUserDefinedRegCategoryDefinitionCriterias

#Region " Construction "

        ''' <summary>
        ''' Every constructor only forwards to the matching base constructor, so any state a
        ''' collection starts with comes from BusinessObjectCollection.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes the organization and organization unit identifiers straight to the base. This
        ''' collection does not use them itself.
        ''' </summary>
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        ''' <summary>
        ''' Takes a name and a parent business object. A name given here survives InitializeClass,
        ''' which only fills in a default when the name is empty.
        ''' </summary>
        Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub

        ''' <summary>
        ''' Deserialization constructor: it hands the serialized state to the base so the collection
        ''' can be rebuilt from a stream.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub

        ''' <summary>
        ''' Hook the base class calls to configure the collection. It sets the name, the namespace
        ''' enum and the four interface/type fields that the indexer and CreateNew depend on.
        ''' </summary>
        Protected Overrides Sub InitializeClass()
            ' A name of length 0 means no caller supplied one, so the class name is used as the
            ' default. A name passed through the (Name, ParentObject) constructor is kept.
            If Me.Name.Length = 0 Then
                Me.Name = "UserDefinedRegCategoryDefinitionCriterias"
            End If
            Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
            ' The concrete list type is not named in this class; it is resolved at run time from
            ' the interface, so the class depends only on what [Global].App maps the interface to.
            Me._ListInterface = GetType(IUserDefinedRegCategoryDefinitionCriterias)
            Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)

            ' The same interface-to-type lookup is done for a single item, giving the type behind
            ' each IUserDefinedRegCategoryDefinitionCriteria entry.
            Me._ItemInterface = GetType(IUserDefinedRegCategoryDefinitionCriteria)
            Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
        End Sub

#End Region 'Construction

#Region " Public Properties "

        ''' <summary>
        ''' Typed indexer. An index outside 0 to Count-1 returns Nothing instead of throwing. With
        ''' three items, indexes 0, 1 and 2 return entries, while -1 or 3 return Nothing, so callers
        ''' must check for Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedRegCategoryDefinitionCriteria Implements IUserDefinedRegCategoryDefinitionCriterias.Item
            Get
                If (nIndex >= 0 And nIndex < Me.Items.Count) Then
                    Return MyBase.Item(nIndex)
                Else
                    Return Nothing
                End If
            End Get
        End Property

#End Region 'Public Properties

#Region " Public Methods "

        ''' <summary>
        ''' Loads only the criteria belonging to one category. It rebuilds the filter and then calls
        ''' the parameterless base Fill, which runs the load with that filter.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal CategoryId As Long) Implements IUserDefinedRegCategoryDefinitionCriterias.Fill
            ' Reset comes first so that conditions left from an earlier Fill are not combined with
            ' this one.
            Filter.Reset()
            ' The filter takes the id as text, so CStr turns a category id of 42 into "42" under
            ' the property name "CategoryId".
            Filter.Add("CategoryId", CStr(CategoryId))
            Fill()
        End Sub

        ''' <summary>
        ''' Appends through the base Add and reports the position as Count - 1, read after the add.
        ''' Adding to a collection that holds 2 items returns 2, which holds when the base appends
        ''' at the end.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedRegCategoryDefinitionCriteria) As Integer Implements IUserDefinedRegCategoryDefinitionCriterias.Add
            MyBase.Add(Item)
            'If it were passed in pass out its index
            Return Me.Count - 1
        End Function

        ''' <summary>
        ''' Chains CreateNew, Add and the indexer. The caller gets the entry as read back from the
        ''' collection at the index Add returned, so it is already part of the collection.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedRegCategoryDefinitionCriteria Implements IUserDefinedRegCategoryDefinitionCriterias.AddNew
            Return Me.Item(Add(Me.CreateNew()))
        End Function

        ''' <summary>
        ''' Builds an entry through the base BaseCreateNew and casts it to the item interface.
        ''' DirectCast throws InvalidCastException if the base returns an object that does not
        ''' implement it. The entry is not added to the collection here; AddNew or Add does that.
        ''' </summary>
        Public Overloads Function CreateNew() As IUserDefinedRegCategoryDefinitionCriteria Implements IUserDefinedRegCategoryDefinitionCriterias.CreateNew
            Dim newItem As IUserDefinedRegCategoryDefinitionCriteria = DirectCast(MyBase.BaseCreateNew(), IUserDefinedRegCategoryDefinitionCriteria)
            ' Stamps the creation time with the local clock at the moment this entry is built.
            newItem.AddedOn = Date.Now
            Return newItem
        End Function

        ''' <summary>
        ''' Typed pass-through to the base Remove, so callers work with the item interface.
        ''' </summary>
        Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedRegCategoryDefinitionCriteria) Implements IUserDefinedRegCategoryDefinitionCriterias.Remove
            MyBase.Remove(Item)
        End Sub

        ''' <summary>
        ''' Builds the single schema for this collection. It is named after the list interface's
        ''' full name and bound to the table, and each property info maps an API property to a
        ''' column with its type, required flag and limits. All properties are read-access. The
        ''' schema is registered only after every property has been added.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            Dim userDefinedRegCategoryDefinitionCriteriaSchema As ISchema = New Schema()
            userDefinedRegCategoryDefinitionCriteriaSchema.Name = _ListInterface.FullName
            userDefinedRegCategoryDefinitionCriteriaSchema.ItemCaption = "Reg Category Definition Criteria"
            userDefinedRegCategoryDefinitionCriteriaSchema.TableName = "USR_REG_CATEGORY_DEFINITION_CRITERIA"
            userDefinedRegCategoryDefinitionCriteriaSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            ' CategoryId is the only property with KeyPosition 1; all others use 0. It is also the
            ' only one marked auto-numbered. Its value must lie from 0 to 999999999999 and
            ' defaults to 0.
            Dim categoryId As LongValuePropertyInfo = New LongValuePropertyInfo()
            With categoryId
                .Name = "CategoryId"
                .ColumnName = "CATEGORY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Category Id"
                .Description = "Category Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = AccessModifiers.Read
                .IsAutoNumbered = True
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(categoryId)
            ' Organization and organization unit ids are both required and capped at 8 characters
            ' each.
            Dim organizationId As StringValuePropertyInfo = New StringValuePropertyInfo()
            With organizationId
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 8
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(organizationId)
            Dim organizationUnitId As StringValuePropertyInfo = New StringValuePropertyInfo()
            With organizationUnitId
                .Name = "OrganizationUnitId"
                .ColumnName = "ORG_UNIT_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Org Unit Id"
                .Description = "Org Unit Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 8
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(organizationUnitId)
            ' Registration category is required and capped at 24 characters.
            Dim registrationCategory As StringValuePropertyInfo = New StringValuePropertyInfo()
            With registrationCategory
                .Name = "RegistrationCategory"
                .ColumnName = "REGISTRATION_CATEGORY"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Registration Category"
                .Description = "Registration Category"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 24
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(registrationCategory)
            ' Begin and end dates are both required. The schema places no constraint on how the
            ' two dates relate to each other.
            Dim beginDate As DateValuePropertyInfo = New DateValuePropertyInfo()
            With beginDate
                .Name = "BeginDate"
                .ColumnName = "BEGIN_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Begin Date"
                .Description = "Begin Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(beginDate)
            Dim endDate As DateValuePropertyInfo = New DateValuePropertyInfo()
            With endDate
                .Name = "EndDate"
                .ColumnName = "END_DATE"
                .Type = GetType(Date)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "End Date"
                .Description = "End Date"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(endDate)
            ' Description is required and capped at 255 characters.
            Dim description As StringValuePropertyInfo = New StringValuePropertyInfo()
            With description
                .Name = "Description"
                .ColumnName = "DESCRIPTION"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Description"
                .Description = "Description"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 255
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(description)
            ' The three member fields (organization id, group, product) are the optional filters
            ' in this schema, with IsRequired False. Their limits are 8, 24 and 24 characters.
            Dim memberOrganizationId As StringValuePropertyInfo = New StringValuePropertyInfo()
            With memberOrganizationId
                .Name = "MemberOrganizationId"
                .ColumnName = "MEMBER_ORG_ID"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Member Org Id"
                .Description = "Member Org Id"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 8
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(memberOrganizationId)
            Dim memberGroup As StringValuePropertyInfo = New StringValuePropertyInfo()
            With memberGroup
                .Name = "MemberGroup"
                .ColumnName = "MEMBER_GROUP"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Member Group"
                .Description = "Member Group"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 24
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(memberGroup)
            Dim memberProduct As StringValuePropertyInfo = New StringValuePropertyInfo()
            With memberProduct
                .Name = "MemberProduct"
                .ColumnName = "MEMBER_PRODUCT"
                .Type = GetType(String)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Member Product"
                .Description = "Member Product"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .MaxLength = 24
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(memberProduct)
            ' Audit columns: AddedBy and AddedOn (ADDOPER, ADDDATE) are required, while ChangedBy
            ' and ChangedOn (MODOPER, MODDATE) are optional. The operator names are capped at 20
            ' characters.
            Dim addedBy As StringValuePropertyInfo = New StringValuePropertyInfo()
            With addedBy
                .Name = "AddedBy"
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
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(addedBy)
            Dim addedOn As DateValuePropertyInfo = New DateValuePropertyInfo()
            With addedOn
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
                ' Date.Now is evaluated once, when this schema is built, so CreateNew sets AddedOn
                ' to the time each entry is created.
                .DefaultValue = Date.Now
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(addedOn)
            Dim changedBy As StringValuePropertyInfo = New StringValuePropertyInfo()
            With changedBy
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
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(changedBy)
            Dim changedOn As DateValuePropertyInfo = New DateValuePropertyInfo()
            With changedOn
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
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(changedOn)
            ' Required long that defaults to 0, with the same 0 to 999999999999 range as
            ' CategoryId.
            Dim concurrencyId As LongValuePropertyInfo = New LongValuePropertyInfo()
            With concurrencyId
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = PropertyTypeEnum.Value
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(concurrencyId)

            ' Demographic is a code property typed AppCode rather than a plain value. Its two
            ' parameters fix Subsystem to "CUS" and Type to "DEMOGRAPHIC", both with the third
            ' argument False.
            Dim demographic As CodePropertyInfo = New CodePropertyInfo()
            With demographic
                .Name = "Demographic"
                .ColumnName = "DEMOGRAPHIC"
                .Type = GetType(AppCode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Demographic"
                .Description = "Demographic"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                .Parameters.Add(New CodeParameter("Type", "DEMOGRAPHIC", False))
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(demographic)
            ' DemographicCode is an optional AppSubcode. It repeats the Subsystem and Type
            ' parameters of Demographic and adds a Code parameter, the only parameter in this
            ' schema passed True as its third argument.
            Dim demographicCode As CodePropertyInfo = New CodePropertyInfo()
            With demographicCode
                .Name = "DemographicCode"
                .ColumnName = "DEMOGRAPHIC_CODE"
                .Type = GetType(AppSubcode)
                .PropertyType = PropertyTypeEnum.Code
                .Caption = "Demographic Code"
                .Description = "Demographic Code"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = AccessModifiers.Read
                .Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
                .Parameters.Add(New CodeParameter("Type", "DEMOGRAPHIC", False))
                .Parameters.Add(New CodeParameter("Code", "DEMOGRAPHIC", True))
            End With
            userDefinedRegCategoryDefinitionCriteriaSchema.Add(demographicCode)
            ' Adding to Schemas last means the schema is published only once all of its properties
            ' are in place.
            Schemas.Add(userDefinedRegCategoryDefinitionCriteriaSchema)

        End Sub

        ''' <summary>
        ''' Shared, so it works without an instance. It resolves the concrete item type and prefers
        ''' that type's own public static PropertyDescriptors method, which may be inherited because
        ''' of FlattenHierarchy. Otherwise it falls back to standard type reflection.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim rType As Reflection.MethodInfo
            Dim objType As Type
            objType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedRegCategoryDefinitionCriteria))
            rType = objType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
            If (rType Is Nothing) Then
                ' When the item type has no such method, TypeDescriptor supplies the descriptors
                ' of its public properties.
                Return System.ComponentModel.TypeDescriptor.GetProperties(objType)
            Else
                ' The method is invoked with no target and no arguments, as befits a parameterless
                ' static. Its result is cast with CType, so it must be a
                ' PropertyDescriptorCollection.
                Return CType(rType.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If
        End Function

#End Region 'Public Methods

    End Class   'UserDefinedRegCategoryDefinitionCriterias

End Namespace
