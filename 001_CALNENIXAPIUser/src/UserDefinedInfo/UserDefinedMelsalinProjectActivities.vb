' Keeps a typed, in-memory list of project activity records stored in the table
' USR_MELSALIN_PROJECT_ACTIVITY, on top of the base BusinessObjectCollection. InitializeClass
' records the list and item interfaces and resolves their concrete types through [Global].App.
' InitializeSchema then registers eight persistent properties, three of which form a composite
' key. The three-argument Fill loads by that key through the shared Filter, and AddNew chains
' CreateNew, Add and the Item indexer. PropertyDescriptors works without an instance, so it can
' describe the item type before any list exists.
Namespace UserDefinedInfo
	<Serializable> _
	Public Class UserDefinedMelsalinProjectActivities
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedMelsalinProjectActivities

#Region " Class Member Declarations "
#End Region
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
		Protected Overrides Sub InitializeClass()
			' An empty Name is replaced with the class name, so a name passed to the constructor
			' is kept.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedMelsalinProjectActivities"
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedMelsalinProjectActivities)
			' The concrete list and item types are looked up from the interfaces at run time, not
			' fixed to this class and UserDefinedMelsalinProjectActivity.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedMelsalinProjectActivity)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub
        #Region " Class Property Declarations "
        ''' <summary>
        ''' Strongly typed indexer over the base Item, which saves callers a cast from
        ''' IBusinessObject.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectActivity Implements IUserDefinedMelsalinProjectActivities.Item
            Get
                ' An out-of-range index returns Nothing instead of throwing. For example, -1 or
                ' Items.Count both give Nothing. Both sides of And are always evaluated.
                If nIndex >= 0 And nIndex < Items.Count Then
                    Return DirectCast(MyBase.Item(nIndex), IUserDefinedMelsalinProjectActivity)
                End If
                Return Nothing
            End Get
        End Property

#End Region

#Region " Class Method Declarations "
        ''' <summary>
        ''' Loads the records matching one full key. The filter names are the schema property names,
        ''' not the column names.
        ''' </summary>
        Public Overridable Overloads Sub Fill(ByVal ProjectId As Long, ByVal ServiceCode As String, ByVal ActivityCode As String) Implements IUserDefinedMelsalinProjectActivities.Fill
            ' The filter is reset before the three key values are added, and then the
            ' parameterless base Fill runs with it.
            Filter.Reset()
            ' The key is passed as text, so ProjectId 42 becomes "42".
            Filter.Add("ProjectId", CStr(ProjectId))
            Filter.Add("ServiceCode", ServiceCode)
            Filter.Add("ActivityCode", ActivityCode)
            Fill()
        End Sub

        ''' <summary>
        ''' Widens the item to IBusinessObject for the base Add and reports the last position as its
        ''' index. With two items already present, it returns 2.
        ''' </summary>
        Public Overridable Function Add(ByVal Item As IUserDefinedMelsalinProjectActivity) As Integer Implements IUserDefinedMelsalinProjectActivities.Add
            MyBase.Add(DirectCast(Item, CALNENIX.API.Core.IBusinessObject))
            Return (Count - 1)
        End Function

        ''' <summary>
        ''' CreateNew builds the item, Add appends it and returns its index, and the indexer reads
        ''' it back as the interface type.
        ''' </summary>
        Public Overridable Function AddNew() As IUserDefinedMelsalinProjectActivity Implements IUserDefinedMelsalinProjectActivities.AddNew
            Return Item(Add(CreateNew))
        End Function

        ''' <summary>
        ''' Shadows hides the base CreateNew, so a call through a base-typed reference does not
        ''' reach this version or its AddedOn stamp.
        ''' </summary>
        Public Shadows Function CreateNew() As IUserDefinedMelsalinProjectActivity Implements IUserDefinedMelsalinProjectActivities.CreateNew
            ' DirectCast throws InvalidCastException if the created object does not implement the
            ' item interface.
            Dim NewItem As IUserDefinedMelsalinProjectActivity = DirectCast(BaseCreateNew(), IUserDefinedMelsalinProjectActivity)
            ' Overwrites the schema default with the time of this call.
            NewItem.AddedOn = DateTime.Now
            Return NewItem
        End Function

        Public Overridable Sub Remove(ByVal Item As IUserDefinedMelsalinProjectActivity) Implements IUserDefinedMelsalinProjectActivities.Remove
            MyBase.Remove(DirectCast(Item, CALNENIX.API.Core.IBusinessObject))
        End Sub

#End Region

		''' <summary>
		''' Builds the single schema for this list and maps each property to a column. It uses
		''' _ListInterface, so it depends on InitializeClass having run first.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim mSchema As CALNENIX.API.Core.ISchema = New CALNENIX.API.Core.Schema
			mSchema.Name = _ListInterface.FullName
			mSchema.ItemCaption = "Project Activity"
			mSchema.TableName = "USR_MELSALIN_PROJECT_ACTIVITY"
			mSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

            ' ProjectId, ServiceCode and ActivityCode carry KeyPositions 1, 2 and 3. This is the
            ' same order in which Fill adds its filter values.
            Dim ProjectIdPropInfo As New CALNENIX.API.Core.LongValuePropertyInfo
            With ProjectIdPropInfo
                .Name = "ProjectId"
                .ColumnName = "PROJECT_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Project Id"
                .Description = "Project Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 1
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                .DefaultValue = 0
                .MinValue = 0
                ' Allowed values run from 0 to 999,999,999,999, which is twelve digits.
                .MaxValue = 999999999999
            End With
            mSchema.Add(ProjectIdPropInfo)

            Dim ServiceCodePropInfo As New CALNENIX.API.Core.StringValuePropertyInfo
            With ServiceCodePropInfo
                .Name = "ServiceCode"
                .ColumnName = "SERVICE_CODE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Service Code"
                .Description = "Service Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 2
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                ' Codes are limited to 24 non-Unicode characters.
                .MaxLength = 24
            End With
            mSchema.Add(ServiceCodePropInfo)

            Dim ActivityCodePropInfo As New CALNENIX.API.Core.StringValuePropertyInfo
            With ActivityCodePropInfo
                .Name = "ActivityCode"
                .ColumnName = "ACTIVITY_CODE"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Activity Code"
                .Description = "Activity Code"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = 3
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                .MaxLength = 24
            End With
            mSchema.Add(ActivityCodePropInfo)

            Dim AddedByPropInfo As New CALNENIX.API.Core.StringValuePropertyInfo
            With AddedByPropInfo
                .Name = "AddedBy"
                .ColumnName = "ADDOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added By"
                .Description = "Added By"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                ' KeyPosition Nothing keeps this and the later audit fields out of the key.
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                ' Operator names are limited to 20 characters.
                .MaxLength = 20
            End With
            mSchema.Add(AddedByPropInfo)

            Dim AddedOnPropInfo As New CALNENIX.API.Core.DateValuePropertyInfo
            With AddedOnPropInfo
                .Name = "AddedOn"
                .ColumnName = "ADDDATE"
                .Type = GetType(DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Added On"
                .Description = "Added On"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                ' DateTime.Now is evaluated once, when this schema is built, so CreateNew sets
                ' AddedOn to the time each record is created.
                .DefaultValue = DateTime.Now
            End With
            mSchema.Add(AddedOnPropInfo)

            Dim ChangedByPropInfo As New CALNENIX.API.Core.StringValuePropertyInfo
            With ChangedByPropInfo
                .Name = "ChangedBy"
                .ColumnName = "MODOPER"
                .Type = GetType(String)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Modified By"
                .Description = "Modified By"
                .IsValueType = True
                ' ChangedBy and ChangedOn are the only optional fields. ChangedOn has no default,
                ' so it can be unset on new records.
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                .MaxLength = 20
            End With
            mSchema.Add(ChangedByPropInfo)

            Dim ChangedOnPropInfo As New CALNENIX.API.Core.DateValuePropertyInfo
            With ChangedOnPropInfo
                .Name = "ChangedOn"
                .ColumnName = "MODDATE"
                .Type = GetType(DateTime)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Modified On"
                .Description = "Modified On"
                .IsValueType = True
                .IsRequired = False
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
            End With
            mSchema.Add(ChangedOnPropInfo)

            ' Like ProjectId, ConcurrencyId is required, defaults to 0 and is bounded to 0 through
            ' 999,999,999,999.
            Dim ConcurrencyIdPropInfo As New CALNENIX.API.Core.LongValuePropertyInfo
            With ConcurrencyIdPropInfo
                .Name = "ConcurrencyId"
                .ColumnName = "CONCURRENCY_ID"
                .Type = GetType(Long)
                .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Persistent
                .Caption = "Concurrency Id"
                .Description = "Concurrency Id"
                .IsValueType = True
                .IsRequired = True
                .Unicode = False
                .KeyPosition = Nothing
                .AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
                .DefaultValue = 0
                .MinValue = 0
                .MaxValue = 999999999999
            End With
            mSchema.Add(ConcurrencyIdPropInfo)


			' The schema only takes effect once it is added to Schemas.
			Schemas.Add(mSchema)

		End Sub


        ''' <summary>
        ''' Although the variable is named ListType, it holds the resolved item type. A public
        ''' static PropertyDescriptors on that type, including an inherited one, is preferred.
        ''' Otherwise TypeDescriptor reads the type's properties.
        ''' </summary>
        Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
            Dim ListType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedMelsalinProjectActivity))
			Dim mi As System.Reflection.MethodInfo 
			mi = ListType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			If mi Is Nothing Then
				Return System.ComponentModel.TypeDescriptor.GetProperties(ListType)
			Else
				' The method is invoked with no instance and no arguments, and its result is cast
				' to the collection type.
				Return DirectCast(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If

        End Function

	End Class
End Namespace
