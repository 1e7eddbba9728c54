' Loads, indexes and adds items of the other-membership view. InitializeClass names the list and
' resolves the concrete list and item types from their interfaces. InitializeSchema describes the
' view's columns and marks four of them as keys, and Fill turns four key values into filter
' entries before calling the base fill. Indexing checks its bounds and returns Nothing instead of
' throwing. The shared PropertyDescriptors defers to the item type's own descriptor method when
' there is one.
Imports System.Reflection
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared

Namespace UserDefinedInfo

	''' <summary>
	''' Collection over the read-only view USR_OBNORA_VW_PELVINEX_CustomerOtherMbrInfo. Rows are normally
	''' loaded through the four-key Fill below.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedObnoraViewPelvinexCustomerothermbrinfos
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos



		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' Passes the organization and organization unit straight to the base collection.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		''' <summary>
		''' A name supplied here survives InitializeClass, which sets the default name only when
		''' Name is empty.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		''' <summary>
		''' The concrete types come from App.GetAPITypeForInterface instead of being named directly,
		''' so the item type the collection creates depends on which type is mapped to the
		''' interface. The interface fields are set before each lookup because the lookup reads
		''' them.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewPelvinexCustomerothermbrinfos"
			Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerothermbrinfos)
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedObnoraViewPelvinexCustomerothermbrinfo)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub


		''' <summary>
		''' Checks the bounds here so a bad index returns Nothing instead of reaching the base
		''' indexer. With three items, index 2 returns the last item, while 3 or -1 returns Nothing.
		''' Because And is used, both comparisons are always evaluated, which is harmless here.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos.Item
			Get
				If (nIndex >= 0 And nIndex < Me.Items.Count) Then
					Return MyBase.Item(nIndex)
				Else
					Return Nothing
				End If
			End Get
		End Property

		''' <summary>
		''' Reset clears any earlier criteria; without it, filters from an earlier Fill would add
		''' up. The integer keys go in as text through CStr, so a SubcustomerId of 0 becomes "0".
		''' The four names match the key properties in InitializeSchema, and the parameterless Fill
		''' then runs the query with these filters.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal AssnMasterCustomerId As String, ByVal AssnSubcustomerId As Integer) Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos.Fill
			Filter.Reset()
			Filter.Add("MasterCustomerId", MasterCustomerId)
			Filter.Add("SubcustomerId", CStr(SubcustomerId))
			Filter.Add("AssnMasterCustomerId", AssnMasterCustomerId)
			Filter.Add("AssnSubcustomerId", CStr(AssnSubcustomerId))
			Fill()
		End Sub

		''' <summary>
		''' Returns Count - 1 as the new item's index; with two items already present, the added
		''' item reports index 2.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo) As Integer Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos.Add
			MyBase.Add(Item)
			Return (Me.Count - 1)
		End Function

		''' <summary>
		''' Creates an item, adds it, then reads it back by the index Add returned, so the caller
		''' gets the item as it is held in the collection.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos.AddNew
			Return Me.Item(Me.Add(Me.CreateNew))
		End Function

		''' <summary>
		''' The item is not added to the collection here; use AddNew to create and add in one step.
		''' </summary>
		Public Function CreateNew() As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos.CreateNew
			Return MyBase.BaseCreateNew()
		End Function

		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexCustomerothermbrinfo) Implements IUserDefinedObnoraViewPelvinexCustomerothermbrinfos.Remove
			MyBase.Remove(Item)
		End Sub


		''' <summary>
		''' Builds the only schema this collection registers, targeting a database view, and every
		''' property is ReadOnly. KeyPosition is set to 1, 2, 4 and 5 on the four Fill keys and to 0
		''' on the others. Each Name must equal the item's Getter key, and each ColumnName must
		''' equal the view column.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim objSchema As CALNENIX.API.Core.ISchema
			Dim objLabelName As CALNENIX.API.Core.StringValuePropertyInfo
			Dim objSubcustomerId As CALNENIX.API.Core.IntegerValuePropertyInfo
			Dim objAssnLabelName As CALNENIX.API.Core.StringValuePropertyInfo
			Dim objAssnSubcustomerId As CALNENIX.API.Core.IntegerValuePropertyInfo
			Dim objMasterCustomerId As CALNENIX.API.Core.StringValuePropertyInfo
			Dim objAssnMasterCustomerId As CALNENIX.API.Core.StringValuePropertyInfo
			Dim objBeginDate As CALNENIX.API.Core.DateValuePropertyInfo
			Dim objEndDate As CALNENIX.API.Core.DateValuePropertyInfo

			objSchema = New CALNENIX.API.Core.Schema
			' The schema is named after the list interface's full name, so it is tied to the
			' interface rather than to this concrete class.
			objSchema.Name = _ListInterface.FullName
			objSchema.ItemCaption = "USR_OBNORA_VW_PELVINEX_CustomerOtherMbrInfo"
			objSchema.TableName = "USR_OBNORA_VW_PELVINEX_CustomerOtherMbrInfo"
			objSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View
			objMasterCustomerId = New CALNENIX.API.Core.StringValuePropertyInfo
			With objMasterCustomerId
				.Name = "MasterCustomerId"
				.ColumnName = "MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Master Customer Id"
				.Description = "Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
				' MaxLength of 12 applies to both master customer ids, while the two label columns
				' allow 8000.
				.MaxLength = 12
			End With
			objSchema.PropertyInfos.Add(objMasterCustomerId)
			objSubcustomerId = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With objSubcustomerId
				.Name = "SubcustomerId"
				.ColumnName = "SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Sub Customer Id"
				.Description = "Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
				' Sub-ids default to 0 and are bounded to 0 through 999; the Assn sub-id below
				' uses the same limits.
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			objSchema.PropertyInfos.Add(objSubcustomerId)
			objLabelName = New CALNENIX.API.Core.StringValuePropertyInfo
			With objLabelName
				.Name = "LabelName"
				.ColumnName = "LABEL_NAME"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Label Name"
				.Description = "Label Name"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
				.MaxLength = 8000
			End With
			objSchema.PropertyInfos.Add(objLabelName)
			objAssnMasterCustomerId = New CALNENIX.API.Core.StringValuePropertyInfo
			With objAssnMasterCustomerId
				.Name = "AssnMasterCustomerId"
				.ColumnName = "ASSN_MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Assn Master Customer Id"
				.Description = "Assn Master Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 4
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
				.MaxLength = 12
			End With
			objSchema.PropertyInfos.Add(objAssnMasterCustomerId)
			objAssnSubcustomerId = New CALNENIX.API.Core.IntegerValuePropertyInfo
			With objAssnSubcustomerId
				.Name = "AssnSubcustomerId"
				.ColumnName = "ASSN_SUB_CUSTOMER_ID"
				.Type = GetType(Integer)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Assn Sub Customer Id"
				.Description = "Assn Sub Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 5
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999
			End With
			objSchema.PropertyInfos.Add(objAssnSubcustomerId)
			objAssnLabelName = New CALNENIX.API.Core.StringValuePropertyInfo
			With objAssnLabelName
				.Name = "AssnLabelName"
				.ColumnName = "ASSN_LABEL_NAME"
				.Type = GetType(String)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Assn Label Name"
				.Description = "Assn Label Name"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
				.MaxLength = 8000
			End With
			objSchema.PropertyInfos.Add(objAssnLabelName)
			objBeginDate = New CALNENIX.API.Core.DateValuePropertyInfo
			With objBeginDate
				.Name = "BeginDate"
				.ColumnName = "BEGIN_DATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "Begin Date"
				.Description = "Begin Date"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
			End With
			objSchema.PropertyInfos.Add(objBeginDate)
			objEndDate = New CALNENIX.API.Core.DateValuePropertyInfo
			With objEndDate
				.Name = "EndDate"
				.ColumnName = "END_DATE"
				.Type = GetType(DateTime)
				.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
				.Caption = "End Date"
				.Description = "End Date"
				.IsValueType = True
				' EndDate is the only property marked not required, so rows without an end date
				' fit the schema.
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.ReadOnly
			End With
			objSchema.PropertyInfos.Add(objEndDate)
			' The schema takes effect only once it is added to Schemas, after all of its property
			' infos are built.
			Schemas.Add(objSchema)
		End Sub

		''' <summary>
		''' Shadows replaces the base's shared member for calls made through this class.
		''' FlattenHierarchy lets the lookup find a public static PropertyDescriptors declared on a
		''' base of the item type. When none exists, TypeDescriptor.GetProperties describes the item
		''' type instead. Invoke receives Nothing as the target because the method is static, and
		''' Nothing as the arguments because it takes none.
		''' </summary>
		Public Shared Shadows Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim mi As MethodInfo
			Dim t As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexCustomerothermbrinfo))
			mi = t.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
			If mi Is Nothing Then Return System.ComponentModel.TypeDescriptor.GetProperties(t)
			Return mi.Invoke(Nothing, Nothing)
		End Function
	End Class

End Namespace
