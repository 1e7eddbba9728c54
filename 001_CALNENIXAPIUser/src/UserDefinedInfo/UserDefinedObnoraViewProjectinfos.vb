Option Explicit On
Imports System.ComponentModel

Namespace UserDefinedInfo

	''' <summary>
	''' UserDefinedObnoraViewProjectinfos provides a strongly-typed collection of UserDefinedObnoraViewProjectinfo objects
	''' </summary>
	''' <remarks>The rows of the USR_OBNORA_VW_ProjectInfo view (one project's information); read-only.</remarks>
	<Serializable()> _
	Public Class UserDefinedObnoraViewProjectinfos
		Inherits CALNENIX.API.Core.BusinessObjectCollection
		Implements IUserDefinedObnoraViewProjectinfos

#Region " Constructors "

		''' <summary>
		''' The collection starts without a name, organization or parent. If Name is still empty
		''' when InitializeClass runs, it receives the default name.
		''' </summary>
		Public Sub New()
		End Sub

		''' <summary>
		''' Passes the organization and organization unit straight to the base; neither value is
		''' checked here.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' A Name given here is kept, because InitializeClass writes its default only over a
		''' zero-length Name. ParentObject goes to the base unchanged.
		''' </summary>
		Public Sub New(ByVal Name As String, ParentObject As CALNENIX.API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' Deserialization constructor; the stream data is handed to the base unchanged.
		''' </summary>
		Public Sub New(ByVal info As Runtime.Serialization.SerializationInfo, context As Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub

#End Region

#Region " Initialize Class "

		''' <summary>
		''' Sets the collection's identity: its name, the User namespace, the list and item
		''' interfaces, and the concrete types that App maps to those interfaces.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			If Name.Length() = 0 Then Name = "UserDefinedObnoraViewProjectinfos"
			Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User
			_ListInterface = GetType(IUserDefinedObnoraViewProjectinfos)
			' The concrete types come from App's interface mapping at run time. So _ListType need
			' not be this class, and _ItemType need not be UserDefinedObnoraViewProjectinfo.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedObnoraViewProjectinfo)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

#End Region

#Region " Public Properties "

		''' <summary>
		''' Shadows replaces the base indexer with one typed to the item interface, and Default lets
		''' callers write list(i).
		''' </summary>
		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Int32) As IUserDefinedObnoraViewProjectinfo Implements IUserDefinedObnoraViewProjectinfos.Item
			Get
				' An index outside 0 to Count-1 gives Nothing, not an exception. With 3 items,
				' indexes 0 to 2 return items, while -1 and 3 return Nothing. And evaluates both
				' comparisons, which does no harm here because neither has side effects.
				If ((nIndex >= 0 And nIndex < Me.Items.Count)) Then
					' CType raises InvalidCastException if the stored item does not implement
					' IUserDefinedObnoraViewProjectinfo.
					Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewProjectinfo)
				Else
					Return Nothing
				End If
			End Get
		End Property

#End Region

#Region " Public Sub Fill methods "

		''' <summary>
		''' Selects rows by project. The filter is cleared first so that criteria from an earlier
		''' Fill do not add to this one. Then a single criterion on ProjectId, the schema's only key
		''' column, is set before the base Fill runs.
		''' </summary>
		Public Overridable Overloads Sub Fill(ProjectId As Long) Implements IUserDefinedObnoraViewProjectinfos.Fill
			Filter.Reset()
			' The key "ProjectId" is the schema Name, not the view column PROJECT_ID. CStr gives
			' plain digits, so 1042 becomes "1042".
			Filter.Add("ProjectId", CStr(ProjectId))
			Fill()
		End Sub

#End Region

#Region " Public Add/Remove functions "

		''' <summary>
		''' The returned index is Count-1 after the base Add. That is the new item's position only
		''' when the base appends at the end: with 4 items before the call, it returns 4.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewProjectinfo) As Int32 Implements IUserDefinedObnoraViewProjectinfos.Add
			MyBase.Add(Item)
			Return Me.Count - 1
		End Function

		''' <summary>
		''' Creates a detached item, appends it, then fetches it by the index Add returned. The
		''' caller therefore gets the instance that now sits in the list.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedObnoraViewProjectinfo Implements IUserDefinedObnoraViewProjectinfos.AddNew
			Return Me(Add(CreateNew()))
		End Function

		''' <summary>
		''' The object from BaseCreateNew is cast to the item interface. CType raises
		''' InvalidCastException if the object does not implement it.
		''' </summary>
		Public Overloads Function CreateNew() As IUserDefinedObnoraViewProjectinfo Implements IUserDefinedObnoraViewProjectinfos.CreateNew
			Return CType(BaseCreateNew(), IUserDefinedObnoraViewProjectinfo)
		End Function

		''' <summary>
		''' Removal is passed to the base with the item as given. Nothing here checks that the item
		''' belongs to this collection.
		''' </summary>
		Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewProjectinfo) Implements IUserDefinedObnoraViewProjectinfos.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region " Standard Shared functions "

		''' <summary>
		''' Describes the view for the base class as one Schema named after the list interface's
		''' full name, so InitializeClass must already have set _ListInterface. Each of the 15
		''' entries pairs a property Name, used by Getter and Filter, with a view column name. Only
		''' ProjectId is required and only ProjectId has a nonzero KeyPosition, which makes it the
		''' sole key.
		''' </summary>
		Protected Overloads Overrides Sub InitializeSchema()
			Dim oSchema As CALNENIX.API.Core.ISchema
			oSchema = New CALNENIX.API.Core.Schema()
			oSchema.Name = Me._ListInterface.FullName
			oSchema.ItemCaption = "USR_OBNORA_VW_ProjectInfo"
			oSchema.TableName = "USR_OBNORA_VW_ProjectInfo"
			' Marked as a view rather than a table; to match, the item class exposes every column
			' read-only.
			oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

			Dim oProjectId As New CALNENIX.API.Core.LongValuePropertyInfo()
			With oProjectId
				.Name = "ProjectId"
				.ColumnName = "PROJECT_ID"
				.Type = GetType(Long)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Project Id"
				.Description = "Project Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' KeyPosition 1 makes ProjectId the first and only key column; every other entry
				' uses 0.
				.KeyPosition = 1
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oProjectId)

			' The String entries declare no MaxLength, so this schema sets no length limit on
			' them.
			Dim oProjectCode As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oProjectCode
				.Name = "ProjectCode"
				.ColumnName = "PROJECT_CODE"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Project Code"
				.Description = "Project Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oProjectCode)

			Dim oProjectDescription As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oProjectDescription
				.Name = "ProjectDescription"
				.ColumnName = "PROJECT_DESCRIPTION"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Project Description"
				.Description = "Project Description"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oProjectDescription)

			Dim oMainMasterCustomerId As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oMainMasterCustomerId
				.Name = "MainMasterCustomerId"
				.ColumnName = "MAIN_MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Main Master Customer Id"
				.Description = "Main Master Customer Id"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oMainMasterCustomerId)

			Dim oMainCustomerName As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oMainCustomerName
				.Name = "MainCustomerName"
				.ColumnName = "MAIN_CUSTOMER_NAME"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Main Customer Name"
				.Description = "Main Customer Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oMainCustomerName)

			Dim oMembershipThresholdMasterCustomerId As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oMembershipThresholdMasterCustomerId
				.Name = "MembershipThresholdMasterCustomerId"
				.ColumnName = "MEMBERSHIP_THRESHOLD_MASTER_CUSTOMER_ID"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Membership Threshold Master Customer Id"
				.Description = "Membership Threshold Master Customer Id"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oMembershipThresholdMasterCustomerId)

			Dim oMembershipThresholdName As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oMembershipThresholdName
				.Name = "MembershipThresholdName"
				.ColumnName = "MEMBERSHIP_THRESHOLD_NAME"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Membership Threshold Name"
				.Description = "Membership Threshold Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oMembershipThresholdName)

			Dim oBillableYn As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oBillableYn
				.Name = "BillableYn"
				.ColumnName = "BILLABLE_YN"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Billable Yn"
				.Description = "Billable Yn"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oBillableYn)

			Dim oCurrentmembershipproject As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oCurrentmembershipproject
				.Name = "Currentmembershipproject"
				.ColumnName = "CURRENTMEMBERSHIPPROJECT"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Currentmembershipproject"
				.Description = "Currentmembershipproject"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oCurrentmembershipproject)

			Dim oProjectStatus As New CALNENIX.API.Core.StringValuePropertyInfo()
			With oProjectStatus
				.Name = "ProjectStatus"
				.ColumnName = "PROJECT_STATUS"
				.Type = GetType(String)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Project Status"
				.Description = "Project Status"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oProjectStatus)

			' DecimalValuePropertyInfo with Type Decimal agrees with the Decimal
			' TotalMembershipHours property on the item. The property info class and Type must
			' match the item's property type.
			Dim oTotalMembershipHours As New CALNENIX.API.Core.DecimalValuePropertyInfo()
			With oTotalMembershipHours
				.Name = "TotalMembershipHours"
				.ColumnName = "TOTAL_MEMBERSHIP_HOURS"
				.Type = GetType(Decimal)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Total Membership Hours"
				.Description = "Total Membership Hours"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oTotalMembershipHours)

			' The three hour counts use IntegerValuePropertyInfo with Type Integer, agreeing with
			' their Integer properties on the item.
			Dim oFreeHours As New CALNENIX.API.Core.IntegerValuePropertyInfo()
			With oFreeHours
				.Name = "FreeHours"
				.ColumnName = "FREE_HOURS"
				.Type = GetType(Integer)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Free Hours"
				.Description = "Free Hours"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oFreeHours)

			Dim oHoursBelowThreshold As New CALNENIX.API.Core.IntegerValuePropertyInfo()
			With oHoursBelowThreshold
				.Name = "HoursBelowThreshold"
				.ColumnName = "HOURS_BELOW_THRESHOLD"
				.Type = GetType(Integer)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Hours Below Threshold"
				.Description = "Hours Below Threshold"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oHoursBelowThreshold)

			Dim oBillableHours As New CALNENIX.API.Core.IntegerValuePropertyInfo()
			With oBillableHours
				.Name = "BillableHours"
				.ColumnName = "BILLABLE_HOURS"
				.Type = GetType(Integer)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Billable Hours"
				.Description = "Billable Hours"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oBillableHours)

			Dim oTotalBilled As New CALNENIX.API.Core.DecimalValuePropertyInfo()
			With oTotalBilled
				.Name = "TotalBilled"
				.ColumnName = "TOTAL_BILLED"
				.Type = GetType(Decimal)
				.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.Column
				.Caption = "Total Billed"
				.Description = "Total Billed"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Shared
			End With
			oSchema.Add(oTotalBilled)

			' The schema is registered once, after all 15 entries have been added to it.
			Schemas.Add(oSchema)
		End Sub

		''' <summary>
		''' Gives data-binding code the item type's property descriptors without needing an
		''' instance. It is Shared, and Shadows hides any base member of the same name.
		''' </summary>
		Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
			' The item type is looked up through App by interface, as in InitializeClass, so the
			' descriptors follow whatever type App maps.
			Dim objectType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewProjectinfo))
			' FlattenHierarchy lets the search find a public static PropertyDescriptors declared
			' on a base class of the item type, not only on the type itself.
			Dim method As Reflection.MethodInfo = objectType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy Or Reflection.BindingFlags.Static)
			If (method IsNot Nothing) Then
				' The method is invoked with no target and no arguments, as a static parameterless
				' method. CType raises InvalidCastException if it returns anything other than a
				' PropertyDescriptorCollection or Nothing.
				Return CType(method.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			Else
				' When no such method exists, the descriptors are the ones TypeDescriptor reports
				' for the item type's own properties.
				Return TypeDescriptor.GetProperties(objectType)
			End If
		End Function

#End Region

	End Class

End Namespace
