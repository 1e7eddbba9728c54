' Holds a list of activity-code items and supplies the metadata used to load and save them.
' InitializeClass fixes the collection name, namespace, and list and item types. InitializeSchema
' then builds the column mapping from those types, so it depends on InitializeClass having run
' first. To load, Fill(org, service, activity) replaces the filter with the three key values and
' calls the inherited parameterless Fill. To add, AddNew runs CreateNew, which builds an item and
' stamps AddedOn, then Add, which appends it and returns its index. PropertyDescriptors gives
' data-binding code the item type's property list without needing an instance.
Option Strict Off
Option Explicit On 

Imports System
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
	
	''' <summary>
	''' Collection of activity codes keyed by organisation, service and activity code, mapped to
	''' table USR_MELSALIN_ACTIVITY_CODE.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedMelsalinActivityCodes
        Inherits BusinessObjectCollection
        Implements IUserDefinedMelsalinActivityCodes
		
#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' OrgId and OrgUnitId are passed straight to the base collection; nothing in this class
		''' reads them.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        ' Introduces constructor needed for deserialization.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region "Class Specific Initialization"
		''' <summary>
		''' Runs through the base class and sets up the names and types that InitializeSchema and
		''' CreateNew rely on. A name given to a constructor is kept; only an empty name is replaced
		''' with the class name.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Name.Length = 0 Then Name = "UserDefinedMelsalinActivityCodes" 
			CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
            _ListInterface = GetType(IUserDefinedMelsalinActivityCodes)
            ' The concrete list and item types are resolved from the interfaces by
            ' App.GetAPITypeForInterface rather than hard-coded, so the types used are whatever
            ' that lookup returns for each interface.
            _ListType = App.GetAPITypeForInterface(_ListInterface)
            _ItemInterface = GetType(IUserDefinedMelsalinActivityCode)
            _ItemType = App.GetAPITypeForInterface(_ItemInterface)
        End Sub
#End Region

#Region "Strongly Typed Property Accessors"
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinActivityCode Implements IUserDefinedMelsalinActivityCodes.Item
			Get
				' Out-of-range indexes return Nothing instead of throwing: with 3 items, index 3
				' or -1 gives Nothing, and index 2 gives the last item. And evaluates both
				' comparisons, which is harmless here.
				If nIndex >= 0 And nIndex < Items.Count Then
                    Return CType(MyBase.Item(nIndex), IUserDefinedMelsalinActivityCode)
                Else
					Return Nothing
				End If
			End Get
		End Property

#End Region

        ''' <summary>
        ''' Loads every row whose composite key matches the three arguments, e.g. ("ORG1", "SVC",
        ''' "ACT") matches at most one row because the three are key positions 1 to 3.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal ServiceCode As String, ByVal ActivityCode As String) Implements IUserDefinedMelsalinActivityCodes.Fill
			' Clearing first keeps criteria from an earlier Fill or caller from narrowing this
			' query.
			Filter.Reset
			Filter.Add("OrganizationId", OrganizationId)
			Filter.Add("ServiceCode", ServiceCode)
			Filter.Add("ActivityCode", ActivityCode)
			' The parameterless inherited Fill runs the query using the filter just built.
			Fill
		End Sub

        Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinActivityCode) As Integer Implements IUserDefinedMelsalinActivityCodes.Add
            Call MyBase.Add(Item)
            ' Returns the last position, on the basis that the base Add appends: adding to a list
            ' of 3 items gives 4 items and returns 3. AddNew uses this index to read the item
            ' back.
            Return MyBase.Count() - 1
        End Function

        Public Overridable Function AddNew() As IUserDefinedMelsalinActivityCode Implements IUserDefinedMelsalinActivityCodes.AddNew
            ' Creates, appends and returns the same item through the typed indexer; the result is
            ' Nothing only if the index from Add is out of range.
            Return Me(Add(CreateNew()))
        End Function

        Public Overloads Function CreateNew() As IUserDefinedMelsalinActivityCode Implements IUserDefinedMelsalinActivityCodes.CreateNew
            ' The cast throws if the created object does not implement
            ' IUserDefinedMelsalinActivityCode.
            Dim NewItem As IUserDefinedMelsalinActivityCode = CType(BaseCreateNew(), IUserDefinedMelsalinActivityCode)
            ' Stamps the creation time on each new item, so it does not rely on the schema
            ' default, which was fixed when the schema was built.
            NewItem.AddedOn = Date.Now
            Return NewItem
        End Function

        ''' <summary>
        ''' Shadows hides the base Remove, so only calls made through this type or the interface
        ''' reach this typed version; calls through a base-class reference go straight to the base
        ''' Remove.
        ''' </summary>
        Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinActivityCode) Implements IUserDefinedMelsalinActivityCodes.Remove
            MyBase.Remove(Item)
        End Sub

#Region " Property Metadata "
        ''' <summary>
        ''' Builds one schema that maps each item property name to a column, type, caption and
        ''' constraints, then registers it. Each info's Name must equal the key string used by the
        ''' item's Getter and Setter calls.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema = New Core.Schema
			' _ListInterface is set in InitializeClass; if that has not run first, this line fails
			' on a null reference.
			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "Activity Codes"
			Schema.TableName = "USR_MELSALIN_ACTIVITY_CODE"
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

            Dim OrganizationIdProperty As New StringValuePropertyInfo
            With OrganizationIdProperty
                .Name = "OrganizationId"
                .ColumnName = "ORG_ID"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Org Id"
                .Description = "Org Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition 1 to 3 gives the order of the composite key (ORG_ID, SERVICE_CODE,
                ' ACTIVITY_CODE); every other property uses 0, meaning it is not part of the key.
                .KeyPosition = 1
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Key column lengths are 8 for ORG_ID and 24 each for SERVICE_CODE and
                ' ACTIVITY_CODE; Unicode False maps them as non-Unicode text.
                .MaxLength = 8
            End With
            CType(Schema, IPropertyInfoList).Add(OrganizationIdProperty)

            Dim ServiceCodeProperty As New StringValuePropertyInfo
            With ServiceCodeProperty
                .Name = "ServiceCode"
                .ColumnName = "SERVICE_CODE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Service Code"
                .Description = "Service Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 24
            End With
            CType(Schema, IPropertyInfoList).Add(ServiceCodeProperty)

            Dim ActivityCodeProperty As New StringValuePropertyInfo
            With ActivityCodeProperty
                .Name = "ActivityCode"
                .ColumnName = "ACTIVITY_CODE"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Activity Code"
                .Description = "Activity Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 24
            End With
            CType(Schema, IPropertyInfoList).Add(ActivityCodeProperty)

            Dim DescriptionProperty As New StringValuePropertyInfo
            With DescriptionProperty
                .Name = "Description"
                .ColumnName = "DESCRIPTION"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Activity Description"
                .Description = "Activity Description"
                .IsValueType = True
                ' Description is required even though it is not a key, with up to 50 characters.
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 50
            End With
            CType(Schema, IPropertyInfoList).Add(DescriptionProperty)

            Dim DisplayOrderProperty As New IntegerValuePropertyInfo
            With DisplayOrderProperty
                .Name = "DisplayOrder"
                .ColumnName = "DISPLAY_ORDER"
                .Type = GetType(Integer)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Display Order"
                .Description = "Display Order"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' DisplayOrder is optional, defaults to 0 and is bounded to 0 through 999
                ' inclusive.
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999
            End With
            CType(Schema, IPropertyInfoList).Add(DisplayOrderProperty)

            Dim ActiveFlagProperty As New BooleanValuePropertyInfo
            With ActiveFlagProperty
                .Name = "ActiveFlag"
                .ColumnName = "ACTIVE_FLAG"
                .Type = GetType(Boolean)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Active"
                .Description = "Active"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' ActiveFlag defaults to False, so a new item is inactive until it is set.
                .DefaultValue = False
            End With
            CType(Schema, IPropertyInfoList).Add(ActiveFlagProperty)

            Dim AddedByProperty As New StringValuePropertyInfo
            With AddedByProperty
                .Name = "AddedBy"
                ' The audit properties map to ADDOPER, ADDDATE, MODOPER and MODDATE. AddedBy is
                ' required but nothing in this class sets it.
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            CType(Schema, IPropertyInfoList).Add(AddedByProperty)

            Dim AddedOnProperty As New DateValuePropertyInfo
            With AddedOnProperty
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                ' Date.Now is read when this method runs, so the default is the moment the schema
                ' was built; CreateNew sets AddedOn to the time each item is created.
                .DefaultValue = Date.Now
            End With
            CType(Schema, IPropertyInfoList).Add(AddedOnProperty)

            Dim ChangedByProperty As New StringValuePropertyInfo
            With ChangedByProperty
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' The modification audit fields are optional, and ChangedOn has no default, so new
                ' items can be saved without them.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .MaxLength = 20
            End With
            CType(Schema, IPropertyInfoList).Add(ChangedByProperty)

            Dim ChangedOnProperty As New DateValuePropertyInfo
            With ChangedOnProperty
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(Date)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
            End With
            CType(Schema, IPropertyInfoList).Add(ChangedOnProperty)

            Dim ConcurrencyIdProperty As New LongValuePropertyInfo
            With ConcurrencyIdProperty
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = Enumerations.PropertyTypeEnum.Normal
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 0
                .AccessModifier = Enumerations.AccessModifiers.Public
                .DefaultValue = 0
                .MinValue = 0L
                ' ConcurrencyId is required, defaults to 0 and accepts 0 through 999999999999.
                .MaxValue = 999999999999L
            End With
            CType(Schema, IPropertyInfoList).Add(ConcurrencyIdProperty)

            ' Only after this call does the schema take effect; everything set above is discarded
            ' without it.
            Schemas.Add(Schema)

		End Sub
		
		''' <summary>
		''' Returns the item type's property descriptors without needing an instance. The concrete
		''' item type is resolved the same way as in InitializeClass. If that type has a public
		''' static PropertyDescriptors method, including one inherited through FlattenHierarchy, it
		''' is called with no target and no arguments. Otherwise the standard TypeDescriptor
		''' reflection result is returned.
		''' </summary>
		Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim callingType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinActivityCode))
            Dim pm As Reflection.MethodInfo = callingType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
            If pm Is Nothing Then
                Return System.ComponentModel.TypeDescriptor.GetProperties(callingType)
            Else
                Return CType(pm.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
            End If

        End Function

#End Region

    End Class

End Namespace
