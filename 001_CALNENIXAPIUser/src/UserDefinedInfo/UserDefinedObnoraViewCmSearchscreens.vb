' Holds a read-only list of search-screen rows from the USR_OBNORA_VW_CM_SearchScreen view,
' compiled only when DATABASE is at least 9000. InitializeClass records the list and item
' interfaces and resolves their concrete types through App.GetAPITypeForInterface.
' InitializeSchema then describes the view's columns in a schema named after the list interface.
' Fill narrows the load to one change and component by setting the filter before calling the base
' Fill. Add, AddNew and CreateNew wrap base operations so they return typed results, and
' PropertyDescriptors supplies the item type's descriptors for binding without needing an
' instance.
#If DATABASE >= 9000 Then

Imports CALNENIX.API

#Region "UserDefinedObnoraViewCmSearchscreens"

Namespace UserDefinedInfo

	' * is a read-only Collection of UserDefinedObnoraViewCmSearchscreen, when it is part of a collection
	<Serializable()> _
	Public Class UserDefinedObnoraViewCmSearchscreens
		Inherits Core.BusinessObjectCollection
		Implements IUserDefinedObnoraViewCmSearchscreens

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()
			' Keeps a name already set, for example through the (Name, ParentObject) constructor,
			' and falls back to the class name only when Name is empty.
			If Name.Length = 0 Then
				Name = "UserDefinedObnoraViewCmSearchscreens"
			End If

			CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfoNamespace
			_ListInterface = GetType(IUserDefinedObnoraViewCmSearchscreens)
			' Concrete list and item types are looked up from their interfaces, so whatever type
			' App maps to each interface is the one this collection uses.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedObnoraViewCmSearchscreen)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub


#Region "Interface Properties and Methods"

		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewCmSearchscreen Implements IUserDefinedObnoraViewCmSearchscreens.Item
			Get
				' Out-of-range indexes, such as -1 or Items.Count, return Nothing instead of
				' raising an error, so callers must check the result.
				If nIndex >= 0 And nIndex < Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewCmSearchscreen)
				Else
					Return Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Sub Fill(ByVal ChangeId As Long, ByVal ComponentId As Long) Implements IUserDefinedObnoraViewCmSearchscreens.Fill
			' Clearing first stops conditions left by an earlier Fill from combining with the new
			' ones.
			Filter.Reset()
			' Keys are passed as text, so ChangeId 42 and ComponentId 7 become the filter values
			' "42" and "7" on the two key properties.
			Filter.Add("ChangeId", CStr(ChangeId))
			Filter.Add("ComponentId", CStr(ComponentId))
			' The parameterless base Fill performs the load using the filter just built.
			Fill()
		End Sub

		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewCmSearchscreen) As Integer Implements IUserDefinedObnoraViewCmSearchscreens.Add
			MyBase.Add(Item)
			' This is the new item's index provided the base Add appends at the end; with 3 items
			' beforehand it returns 3.
			Return Me.Count - 1
		End Function

		Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewCmSearchscreen Implements IUserDefinedObnoraViewCmSearchscreens.AddNew
			' Creates an item, appends it and reads it back through Item, so the caller receives
			' the object now held in the list.
			Return Item(Add(CreateNew()))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedObnoraViewCmSearchscreen Implements IUserDefinedObnoraViewCmSearchscreens.CreateNew
			' The cast fails if the item type resolved in InitializeClass does not implement
			' IUserDefinedObnoraViewCmSearchscreen.
			Return CType(BaseCreateNew(), IUserDefinedObnoraViewCmSearchscreen)
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewCmSearchscreen) Implements IUserDefinedObnoraViewCmSearchscreens.Remove
			MyBase.Remove(Item)
		End Sub


#End Region
		Protected Overrides Sub InitializeSchema()
			Dim schema As Core.ISchema
			schema = New Core.Schema
			' This reads _ListInterface, so it relies on InitializeClass having set it beforehand;
			' otherwise FullName hits a null reference.
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "USR_OBNORA_VW_CM_SearchScreen"
			schema.TableName = "USR_OBNORA_VW_CM_SearchScreen"
			' Marked as a view, matching the item class, which offers only read-only properties.
			schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.View


			With schema.PropertyInfoList
				Dim prop As Core.LongValuePropertyInfo

				prop = New Core.LongValuePropertyInfo
				With prop
					.Name = "ChangeId"
					.ColumnName = "CHANGE_ID"
					.Type = GetType(Long)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Change Id"
					.Description = "Change Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					' ChangeId and ComponentId form a two-part key at positions 1 and 2, while
					' every text column below uses 0.
					.KeyPosition = 1
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = CType(0, Long)
					' The allowed range runs from 0 to twelve nines, so the default of 0 lies
					' within it.
					.MaxValue = CType(999999999999, Long)
				End With
				.Add(prop)
				prop = Nothing

				prop = New Core.LongValuePropertyInfo
				With prop
					.Name = "ComponentId"
					.ColumnName = "COMPONENT_ID"
					.Type = GetType(Long)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Component Id"
					.Description = "Component Id"
					.IsValueType = True
					.IsRequired = True
					.Unicode = False
					.KeyPosition = 2
					.AccessModifier = Enumerations.AccessModifiers.Private
					.DefaultValue = 0
					.MinValue = CType(0, Long)
					.MaxValue = CType(999999999999, Long)
				End With
				.Add(prop)
				prop = Nothing

				Dim strProp As Core.StringValuePropertyInfo

				strProp = New Core.StringValuePropertyInfo
				With strProp
					.Name = "ComponentName"
					.ColumnName = "COMPONENT_NAME"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Component Name"
					.Description = "Component Name"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					' KeyPosition 0 keeps the text columns out of the key; their MaxLength values
					' of 50, 24, 24, 24 and 255 bound the stored strings.
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 50
				End With
				.Add(strProp)
				strProp = Nothing

				strProp = New Core.StringValuePropertyInfo
				With strProp
					.Name = "ComponentSystem"
					.ColumnName = "COMPONENT_SYSTEM"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Component System"
					.Description = "Component System"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(strProp)
				strProp = Nothing

				strProp = New Core.StringValuePropertyInfo
				With strProp
					.Name = "ComponentType"
					.ColumnName = "COMPONENT_TYPE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Component Type"
					.Description = "Component Type"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(strProp)
				strProp = Nothing

				strProp = New Core.StringValuePropertyInfo
				With strProp
					.Name = "ChangeType"
					.ColumnName = "CHANGE_TYPE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Change Type"
					.Description = "Change Type"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 24
				End With
				.Add(strProp)
				strProp = Nothing

				strProp = New Core.StringValuePropertyInfo
				With strProp
					.Name = "Change"
					.ColumnName = "CHANGE"
					.Type = GetType(String)
					.PropertyType = Enumerations.PropertyTypeEnum.DatabaseProperty
					.Caption = "Change"
					.Description = "Change"
					.IsValueType = True
					.IsRequired = False
					.Unicode = False
					.KeyPosition = 0
					.AccessModifier = Enumerations.AccessModifiers.Private
					.MaxLength = 255
				End With
				.Add(strProp)
				strProp = Nothing

			End With


			' The item class reads values with Getter under these same .Name strings, so a
			' property renamed on either side must be renamed on both.
			Schemas.Add(schema)
		End Sub


		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			' Works from the concrete item type that App resolves, not from this collection class.
			Dim t As Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewCmSearchscreen))
			' FlattenHierarchy lets a public Shared PropertyDescriptors declared on a base class
			' of the item type be found as well.
			Dim m As Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)

			' Without such a method the descriptors come from TypeDescriptor for the item type;
			' with one, it is invoked with no target and no arguments and its result is cast.
			If m Is Nothing Then
				Return ComponentModel.TypeDescriptor.GetProperties(t)
			Else
				Return CType(m.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class

End Namespace

#End Region

#End If
