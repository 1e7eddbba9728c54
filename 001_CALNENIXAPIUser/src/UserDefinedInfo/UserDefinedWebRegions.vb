' Holds UserDefinedWebRegion items and defines how they map to the USR_WEB_REGION table.
' InitializeClass names the list and resolves its concrete list and item types at runtime from
' their interfaces. InitializeSchema then lists one column entry per item property, with
' MasterCustomerId, SubcustomerId and Region as the three-part key. The typed Fill resets the
' filter, adds a condition for each key part and calls the base Fill to load matching rows. AddNew
' chains CreateNew, which stamps AddedOn, with Add, which returns the index used to read the item
' back.
Imports System.Security
Imports System.Security.Permissions
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.ValidationTools
Imports CALNENIX.Enumerations


#Region "User Defined Web Regions Collection"

Namespace UserDefinedInfo
	<Serializable()> _
	Public Class UserDefinedWebRegions
		Inherits BusinessObjectCollection
		Implements IUserDefinedWebRegions

#Region "Constructors"
		' Default constructor
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes the organization and organization unit identifiers straight to the base
		''' collection.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		' \/ Deserialization constructor.
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
#End Region

		Protected Overrides Sub InitializeClass()
			' A name given through the Name/ParentObject constructor is kept, and the default name
			' is applied only when Name is empty.
			If Name.Length = 0 Then
				Name = "UserDefinedWebRegions"
			End If
			CALNENIXNamespace = NamespaceEnum.User
			_ListInterface = GetType(IUserDefinedWebRegions)
			' The concrete list and item types are looked up through App from the interfaces, not
			' taken from this class directly.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedWebRegion)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebRegion Implements IUserDefinedWebRegions.Item
			Get
				' An out-of-range index returns Nothing instead of throwing; with three items,
				' Item(3) and Item(-1) both return Nothing.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedWebRegion)
				Else
					Return Nothing
				End If
			End Get
		End Property


		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal Region As String) Implements IUserDefinedWebRegions.Fill

			' Resetting first stops conditions left by an earlier Fill from being combined with
			' the new ones.
			Filter.Reset()

			Filter.Add("MasterCustomerId", MasterCustomerId)
			' The integer is passed in its string form, so a SubcustomerId of 5 becomes "5".
			Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Filter.Add("Region", Region)

			' The parameterless base Fill runs the load using the three conditions just added.
			Fill()

		End Sub

		Public Overridable Function Add(ByVal Item As IUserDefinedWebRegion) As Integer Implements IUserDefinedWebRegions.Add
			MyBase.Add(Item)
			' Count - 1 is reported as the new item's index; with two items already present, it
			' returns 2, and AddNew passes that index to Item.
			Return Count - 1
		End Function

		Public Overridable Function AddNew() As IUserDefinedWebRegion Implements IUserDefinedWebRegions.AddNew
			' Order matters: the item is built and stamped by CreateNew, added to the list, then
			' fetched back at the index that Add returned.
			Return Item(Add(CreateNew()))
		End Function


		Public Overloads Function CreateNew() As IUserDefinedWebRegion Implements IUserDefinedWebRegions.CreateNew
			Dim NewItem As IUserDefinedWebRegion = CType(BaseCreateNew(), IUserDefinedWebRegion)
			' Sets AddedOn to the current time for each new item as it is created.
			NewItem.AddedOn = Date.Now
			Return NewItem
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedWebRegion) Implements IUserDefinedWebRegions.Remove
			MyBase.Remove(Item)
		End Sub


		Protected Overloads Overrides Sub InitializeSchema()
			' Each Name set below must equal the key string used by the item's Getter and Setter
			' calls, or that property reads and writes nothing mapped to a column.
			Dim sch As ISchema = New Schema
			sch.Name = _ListInterface.FullName
			sch.ItemCaption = "Web Region"
			sch.TableName = "USR_WEB_REGION"
			sch.DatabaseObjectType = DatabaseObjectTypeEnum.TableView

			'--Columns--
			Dim cp As CodePropertyInfo
			Dim dvpi As DateValuePropertyInfo
			Dim ivpi As IntegerValuePropertyInfo
			Dim svpi As StringValuePropertyInfo
			Dim lvpi As LongValuePropertyInfo

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** MasterCustomerId
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			svpi = New StringValuePropertyInfo

			With svpi
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' KeyPositions 1, 2 and 3 form the composite key MasterCustomerId, SubcustomerId,
				' Region; every other column uses 0.
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.PublicReadOnly
				' At most 12 characters.
				.MaxLength = 12
			End With

			sch.Add(svpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** SubcustomerId
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			ivpi = New IntegerValuePropertyInfo

			With ivpi
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(System.Int32)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.PublicReadOnly
				.DefaultValue = 0
				.MinValue = 0
				' SubcustomerId is limited to the range 0 through 999 and defaults to 0.
				.MaxValue = 999
			End With

			sch.Add(ivpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** Region
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			cp = New CodePropertyInfo

			With cp
				.Name = "Region"
				.ColumnName = "REGION"
				.Type = GetType(CALNENIX.API.Core.AppCode)
				' Region is declared as an AppCode of kind AppClass rather than a plain value, and
				' the item reads it back as ICode.
				.PropertyType = PropertyTypeEnum.AppClass
				.Caption = "Region"
				.Description = "Region"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = AccessModifiers.PublicReadOnly
				' The Subsystem "WEB" and Type "USER_REGION" parameters are attached to the Region
				' code property.
				.Parameters.Add(New CodeParameter("Subsystem", "WEB", False))
				.Parameters.Add(New CodeParameter("Type", "USER_REGION", False))
			End With

			sch.Add(cp)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** AddedBy
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			svpi = New StringValuePropertyInfo

			With svpi
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' AddedBy and AddedOn are required, while ChangedBy and ChangedOn below are not.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
				.MaxLength = 20
			End With

			sch.Add(svpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** AddedOn
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			dvpi = New DateValuePropertyInfo

			With dvpi
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
				' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to
				' each record's own creation time.
				.DefaultValue = Date.Now
			End With

			sch.Add(dvpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** ChangedBy
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			svpi = New StringValuePropertyInfo

			With svpi
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
				.MaxLength = 20
			End With

			sch.Add(svpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** ChangedOn
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			dvpi = New DateValuePropertyInfo

			With dvpi
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
			End With

			sch.Add(dvpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** ConcurrencyId
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			lvpi = New LongValuePropertyInfo

			With lvpi
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(System.Int64)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
				.DefaultValue = 0
				.MinValue = 0
				' The upper bound 999999999999 needs twelve digits and fits Int64 but not Int32.
				.MaxValue = 999999999999
			End With

			sch.Add(lvpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** StartDate
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			dvpi = New DateValuePropertyInfo

			With dvpi
				.Name = "StartDate"
				.ColumnName = "START_DATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "Start Date"
				.Description = "Start Date"
				.IsValueType = True
				' StartDate and EndDate are optional and have no default value set here.
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
			End With

			sch.Add(dvpi)

			''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			' ** EndDate
			''''''''''''''''''''''''''''''''''''''''''''''''''''''''

			dvpi = New DateValuePropertyInfo

			With dvpi
				.Name = "EndDate"
				.ColumnName = "END_DATE"
				.Type = GetType(System.DateTime)
				.PropertyType = PropertyTypeEnum.ValueType
				.Caption = "End Date"
				.Description = "End Date"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.PublicReadOnly
			End With

			sch.Add(dvpi)


			' The schema takes effect only once it is added to Schemas; until then the entries
			' built above are not registered.
			Schemas.Add(sch)


		End Sub

		''' <summary>
		''' Resolves the item's concrete type and returns its property descriptors for binding.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim TheType As Type
			Dim TheMethod As System.Reflection.MethodInfo

			TheType = App.GetAPITypeForInterface(GetType(IUserDefinedWebRegion))
			' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
			' of the item type be found as well.
			TheMethod = TheType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)

			If TheMethod Is Nothing Then

				' When no such method exists, the descriptors come from
				' TypeDescriptor.GetProperties for the item type.
				Return System.ComponentModel.TypeDescriptor.GetProperties(TheType)

			Else

				' Invoked with no target and no arguments because the method found is static and
				' parameterless.
				Return CType(TheMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)

			End If

		End Function

	End Class
End Namespace

#End Region
