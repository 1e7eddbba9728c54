' Defines a typed collection of member-matter rows that maps onto the USR_MM_MEMBER_MATTERS table,
' where each row is identified by master customer id, subcustomer id and matter id.
' InitializeClass resolves the concrete list and item types from their interfaces through App.
' InitializeSchema describes every column, code lookup and child collection that the base
' collection works from. Callers narrow the rows with the three-key Fill, which clears the shared
' Filter before adding its criteria and loading. New rows come from CreateNew or AddNew, which
' stamp AddedOn, and PropertyDescriptors exposes the item type's property metadata for binding.
Option Strict Off
Option Explicit On

Imports System
Imports System.Runtime.Serialization
Imports System.Reflection
Imports System.ComponentModel
Imports CALNENIX.API.Core
Imports CALNENIX
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
''' <summary>
''' Its Item, Add, AddNew, CreateNew and Remove members narrow the base collection's untyped members
''' to IUserDefinedMmMemberMatters, the item interface chosen in InitializeClass.
''' </summary>
<Serializable()> Public Class UserDefinedMmMemberMatteres
	Inherits BusinessObjectCollection
	Implements IUserDefinedMmMemberMatteres

	' constructors
	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(OrgId As String, OrgUnitId As String)
		' The organisation and unit ids go straight to the base constructor, and this class keeps
		' no copy of them.
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	Public Sub New(Name As String, ParentObject As IBusinessObject)
		' If the base stores this name in Name, InitializeClass leaves it in place, because it
		' assigns the default name only when Name is empty.
		MyBase.New(Name, ParentObject)
	End Sub

	Public Sub New(info As SerializationInfo, context As StreamingContext)
		' Deserialization constructor used with the Serializable attribute; restoring all state is
		' left to the base.
		MyBase.New(info, context)
	End Sub

	Protected Overrides Sub InitializeClass()
		' A blank name becomes the class name, so a collection built with no name still has one to
		' report.
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedMmMemberMatteres"
		CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User
		' Both types are looked up from their interfaces through App, so each interface field must
		' be set before its matching type lookup.
		_ListInterface = GetType(IUserDefinedMmMemberMatteres)
		_ListType = App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedMmMemberMatters)
		_ItemType = App.GetAPITypeForInterface(_ItemInterface)
	End Sub

	' public items
	Public ReadOnly Property Item(nIndex As Integer) As IUserDefinedMmMemberMatters Implements IUserDefinedMmMemberMatteres.Item
		Get
			' Out-of-range indexes return Nothing instead of raising an error; with three items,
			' indexes -1 and 3 both yield Nothing, and 0 to 2 return items.
			If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
				Return MyBase.Item(nIndex)
			Else
				Return Nothing
			End If
		End Get
	End Property

	' filling
	Public Overridable Overloads Sub Fill(MasterCustomerId As String, SubcustomerId As Integer, MatterId As Long) Implements IUserDefinedMmMemberMatteres.Fill
		' Clearing first stops criteria from an earlier Fill from piling onto this one, so each
		' call filters on these three keys alone.
		Me.Filter.Reset()
		Me.Filter.Add("MasterCustomerId", MasterCustomerId)
		' The numeric keys are stored in the filter as text; for example SubcustomerId 0 and
		' MatterId 42 become "0" and "42".
		Me.Filter.Add("SubcustomerId", CStr(SubcustomerId))
		Me.Filter.Add("MatterId", CStr(MatterId))
		' The parameterless base Fill does the actual load, using the Filter built just above.
		Fill()
	End Sub

	' adding
	Public Overridable Overloads Function Add(Item As IUserDefinedMmMemberMatters) As Integer Implements IUserDefinedMmMemberMatteres.Add
		MyBase.Add(Item)
		' Count - 1 is the last position, which is where the new item is reported to be; AddNew
		' relies on this index to read the item back.
		Add = Me.Count - 1
	End Function

	Public Overridable Function AddNew() As IUserDefinedMmMemberMatters Implements IUserDefinedMmMemberMatteres.AddNew
		' The chain runs CreateNew, then Add, which returns the index, then Item, so the object
		' returned is the one read back from the collection at that index.
		AddNew = Me.Item(Me.Add(Me.CreateNew))
	End Function

	Public Function CreateNew() As IUserDefinedMmMemberMatters Implements IUserDefinedMmMemberMatteres.CreateNew
		' DirectCast raises InvalidCastException if the base creates an object that does not
		' implement the item interface.
		CreateNew = DirectCast(MyBase.BaseCreateNew, IUserDefinedMmMemberMatters)
		' AddedOn is set at call time here, independent of the default recorded in the schema.
		CreateNew.AddedOn = Date.Now
	End Function

	' removing
	Public Overridable Overloads Sub Remove(Item As IUserDefinedMmMemberMatters) Implements IUserDefinedMmMemberMatteres.Remove
		' Removal is delegated to the base, and only the parameter type narrows it to
		' member-matter items.
		MyBase.Remove(Item)
	End Sub

	' schema initialization
	Protected Overrides Sub InitializeSchema()
		Dim Schema As ISchema
		Dim StringPi As StringValuePropertyInfo
		Dim IntegerPi As IntegerValuePropertyInfo
		Dim LongPi As LongValuePropertyInfo
		Dim DatePi As DateValuePropertyInfo
		Dim BooleanPi As BooleanValuePropertyInfo
		Dim CodePi As CodePropertyInfo
		' One schema describes the whole table; each property info below pairs an item property
		' with its column and rules, and it is registered only when Schemas.Add runs at the end.
		Schema = New Schema()
		' Naming the schema after the list interface's full name ties this description to
		' IUserDefinedMmMemberMatteres.
		Schema.Name = _ListInterface.FullName
		Schema.ItemCaption = "Member Matters"
		Schema.TableName = "USR_MM_MEMBER_MATTERS"
		Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

		'Properties
		StringPi = New StringValuePropertyInfo With {
		    .Name = "MasterCustomerId",
		    .ColumnName = "MASTER_CUSTOMER_ID",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Master Customer Id",
		    .Description = "Master Customer Id",
		    .IsValueType = True,
		    .IsRequired = True,
		    .Unicode = False,
		    .KeyPosition = 1,
		    .AccessModifier = AccessModifiers.Public
		}
		' First part of the composite key, required, limited to 12 characters.
		StringPi.MaxLength = 12
		Schema.Add(StringPi)

		' KeyPosition 2 makes SubcustomerId the second part of the composite key, after
		' MasterCustomerId.
		IntegerPi = New IntegerValuePropertyInfo With {
		    .Name = "SubcustomerId",
		    .ColumnName = "SUB_CUSTOMER_ID",
		    .Type = GetType(Integer),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Sub Customer Id",
		    .Description = "Sub Customer Id",
		    .IsValueType = True,
		    .IsRequired = True,
		    .Unicode = False,
		    .KeyPosition = 2,
		    .AccessModifier = AccessModifiers.Public
		}
		IntegerPi.DefaultValue = 0
		' Subcustomer ids are bounded to three digits, 0 through 999, and default to 0.
		IntegerPi.MinValue = 0
		IntegerPi.MaxValue = 999
		Schema.Add(IntegerPi)

		LongPi = New LongValuePropertyInfo With {
		    .Name = "MatterId",
		    .ColumnName = "MATTER_ID",
		    .Type = GetType(Long),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Matter Id",
		    .Description = "Matter Id",
		    .IsValueType = True,
		    .IsRequired = True,
		    .Unicode = False,
		    .KeyPosition = 3,
		    .AccessModifier = AccessModifiers.Public
		}
		' MatterId is the third key part and is marked auto-numbered, so it defaults to 0 in the
		' schema.
		LongPi.IsAutoNumbered = True
		LongPi.DefaultValue = 0
		LongPi.MinValue = 0
		' The upper bound is twelve nines, 999999999999, for both MatterId and ConcurrencyId.
		LongPi.MaxValue = 999999999999
		Schema.Add(LongPi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "CaseName",
		    .ColumnName = "CASE_NAME",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Case Name",
		    .Description = "Case Name",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		' Free-text columns such as CaseName, MemberContact, OpposingCounsel, LaborUnion and
		' CustomerLabelName all allow up to 8000 characters.
		StringPi.MaxLength = 8000
		Schema.Add(StringPi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "StaffLogin",
		    .ColumnName = "STAFF_LOGIN",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Staff Login",
		    .Description = "Staff Login",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 20
		Schema.Add(StringPi)

		' StaffDept is held as an AppCode object (DataObject), not a plain string, so its value is
		' resolved through the code parameters that follow.
		CodePi = New CodePropertyInfo With {
		    .Name = "StaffDept",
		    .ColumnName = "STAFF_DEPT",
		    .Type = GetType(AppCode),
		    .PropertyType = PropertyTypeEnum.DataObject,
		    .Caption = "Staff Dept",
		    .Description = "Staff Dept",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		' Staff department codes come from subsystem USR, type OBNORA_STAFF_DEPT.
		CodePi.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
		CodePi.Parameters.Add(New CodeParameter("Type", "OBNORA_STAFF_DEPT", False))
		Schema.Add(CodePi)

		' The sub department is an AppSubcode; its parameters add a third entry whose last
		' argument is True and whose value matches the StaffDept column name.
		CodePi = New CodePropertyInfo With {
		    .Name = "StaffSubscriptionDept",
		    .ColumnName = "STAFF_SUB_DEPT",
		    .Type = GetType(AppSubcode),
		    .PropertyType = PropertyTypeEnum.DataObject,
		    .Caption = "Staff Sub Dept",
		    .Description = "Staff Sub Dept",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		' The Subsystem parameter here is passed as an empty string, unlike the USR value used on
		' StaffDept and StaffOffice.
		CodePi.Parameters.Add(New CodeParameter("Subsystem", "", False))
		CodePi.Parameters.Add(New CodeParameter("Type", "OBNORA_STAFF_DEPT", False))
		CodePi.Parameters.Add(New CodeParameter("Code", "STAFF_DEPT", True))
		Schema.Add(CodePi)

		CodePi = New CodePropertyInfo With {
		    .Name = "StaffOffice",
		    .ColumnName = "STAFF_OFFICE",
		    .Type = GetType(AppCode),
		    .PropertyType = PropertyTypeEnum.DataObject,
		    .Caption = "Staff Office",
		    .Description = "Staff Office",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		' Office codes come from subsystem USR, type OBNORA_STAFF_OFFICE.
		CodePi.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
		CodePi.Parameters.Add(New CodeParameter("Type", "OBNORA_STAFF_OFFICE", False))
		Schema.Add(CodePi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "ServiceCode",
		    .ColumnName = "SERVICE_CODE",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Service Code",
		    .Description = "Service Code",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 24
		Schema.Add(StringPi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "MemberContact",
		    .ColumnName = "MEMBER_CONTACT",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Member Contact",
		    .Description = "Member Contact",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 8000
		Schema.Add(StringPi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "OpposingCounsel",
		    .ColumnName = "OPPOSING_COUNSEL",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Opposing Counsel",
		    .Description = "Opposing Counsel",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 8000
		Schema.Add(StringPi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "LaborUnion",
		    .ColumnName = "LABOR_UNION",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Labor Union",
		    .Description = "Labor Union",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 8000
		Schema.Add(StringPi)

		' State is typed as StateCode and, unlike the AppCode properties, is added with no code
		' parameters.
		CodePi = New CodePropertyInfo With {
		    .Name = "State",
		    .ColumnName = "STATE",
		    .Type = GetType(StateCode),
		    .PropertyType = PropertyTypeEnum.DataObject,
		    .Caption = "State",
		    .Description = "State",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		Schema.Add(CodePi)

		' Neither DateOpened nor DateClosed is required or given a default, so either may be left
		' unset.
		DatePi = New DateValuePropertyInfo With {
		    .Name = "DateOpened",
		    .ColumnName = "DATE_OPENED",
		    .Type = GetType(Date),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Date Opened",
		    .Description = "Date Opened",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		Schema.Add(DatePi)

		DatePi = New DateValuePropertyInfo With {
		    .Name = "DateClosed",
		    .ColumnName = "DATE_CLOSED",
		    .Type = GetType(Date),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Date Closed",
		    .Description = "Date Closed",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		Schema.Add(DatePi)

		' Library names come from subsystem USR, type MM_LIBRARY_NAMES.
		CodePi = New CodePropertyInfo With {
		    .Name = "DocumentLibrary",
		    .ColumnName = "DOCUMENT_LIBRARY",
		    .Type = GetType(AppCode),
		    .PropertyType = PropertyTypeEnum.DataObject,
		    .Caption = "Document Library",
		    .Description = "Document Library",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		CodePi.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
		CodePi.Parameters.Add(New CodeParameter("Type", "MM_LIBRARY_NAMES", False))
		Schema.Add(CodePi)

		BooleanPi = New BooleanValuePropertyInfo With {
		    .Name = "HardCopyExists",
		    .ColumnName = "HARD_COPY_EXISTS",
		    .Type = GetType(Boolean),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Hard Copy Exists",
		    .Description = "Hard Copy Exists",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		' Both Boolean flags, HardCopyExists and LitigationHold, default to False.
		BooleanPi.DefaultValue = False
		Schema.Add(BooleanPi)

		' AddedBy maps to ADDOPER and is required; the change columns that follow map to MODOPER
		' and MODDATE and are optional.
		StringPi = New StringValuePropertyInfo With {
		    .Name = "AddedBy",
		    .ColumnName = "ADDOPER",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Added By",
		    .Description = "Added By",
		    .IsValueType = True,
		    .IsRequired = True,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 20
		Schema.Add(StringPi)

		DatePi = New DateValuePropertyInfo With {
		    .Name = "AddedOn",
		    .ColumnName = "ADDDATE",
		    .Type = GetType(Date),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Added On",
		    .Description = "Added On",
		    .IsValueType = True,
		    .IsRequired = True,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		' Date.Now is evaluated once, when this schema is built, so CreateNew sets AddedOn to each
		' new row's own creation time.
		DatePi.DefaultValue = Date.Now
		Schema.Add(DatePi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "ChangedBy",
		    .ColumnName = "MODOPER",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Modified By",
		    .Description = "Modified By",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 20
		Schema.Add(StringPi)

		DatePi = New DateValuePropertyInfo With {
		    .Name = "ChangedOn",
		    .ColumnName = "MODDATE",
		    .Type = GetType(Date),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Modified On",
		    .Description = "Modified On",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		Schema.Add(DatePi)

		' ConcurrencyId is required, defaults to 0, and shares MatterId's range of 0 to
		' 999999999999.
		LongPi = New LongValuePropertyInfo With {
		    .Name = "ConcurrencyId",
		    .ColumnName = "CONCURRENCY_ID",
		    .Type = GetType(Long),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Concurrency Id",
		    .Description = "Concurrency Id",
		    .IsValueType = True,
		    .IsRequired = True,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		LongPi.DefaultValue = 0
		LongPi.MinValue = 0
		LongPi.MaxValue = 999999999999
		Schema.Add(LongPi)

		StringPi = New StringValuePropertyInfo With {
		    .Name = "CustomerLabelName",
		    .ColumnName = "CUSTOMER_LABEL_NAME",
		    .Type = GetType(String),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Customer Label Name",
		    .Description = "Customer Label Name",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		StringPi.MaxLength = 8000
		Schema.Add(StringPi)

		' Status values come from subsystem USR, type MM_STATUS.
		CodePi = New CodePropertyInfo With {
		    .Name = "Status",
		    .ColumnName = "STATUS",
		    .Type = GetType(AppCode),
		    .PropertyType = PropertyTypeEnum.DataObject,
		    .Caption = "Status",
		    .Description = "Status",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		CodePi.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
		CodePi.Parameters.Add(New CodeParameter("Type", "MM_STATUS", False))
		Schema.Add(CodePi)

		BooleanPi = New BooleanValuePropertyInfo With {
		    .Name = "LitigationHold",
		    .ColumnName = "LITIGATION_HOLD",
		    .Type = GetType(Boolean),
		    .PropertyType = PropertyTypeEnum.DataValue,
		    .Caption = "Litigation Hold",
		    .Description = "Litigation Hold",
		    .IsValueType = True,
		    .IsRequired = False,
		    .Unicode = False,
		    .KeyPosition = 0,
		    .AccessModifier = AccessModifiers.Public
		}
		BooleanPi.DefaultValue = False
		Schema.Add(BooleanPi)

		'Relationships
		Dim ListPi As ListPropertyInfo

		' The case-type child collection is loaded on demand, not with the parent rows.
		ListPi = New ListPropertyInfo With {
		    .Name = "UserDefinedMmMatterCaseTypees",
		    .Type = GetType(IUserDefinedMmMatterCaseTypees),
		    .PropertyType = PropertyTypeEnum.CollectionLoadedOnDemand,
		    .IsValueType = False
		}
		ListPi.Relationship.TargetCollectionInterface = GetType(IUserDefinedMmMatterCaseTypees)
		ListPi.Relationship.MinOccurs = 0
		ListPi.Relationship.MaxOccurs = 0
		' Each pair copies a parent key into the child on fill; all three key parts are matched,
		' so children follow the full composite key.
		ListPi.Relationship.Add(New RelationshipPair("MasterCustomerId", "MasterCustomerId", True, ValuePropogationFlags.OnFill))
		ListPi.Relationship.Add(New RelationshipPair("SubcustomerId", "SubcustomerId", True, ValuePropogationFlags.OnFill))
		ListPi.Relationship.Add(New RelationshipPair("MatterId", "MatterId", True, ValuePropogationFlags.OnFill))
		ListPi.Relationship.RelationshipType = RelationshipTypeEnum.ParentChild
		ListPi.AccessModifier = AccessModifiers.Public
		Schema.Add(ListPi)

		ListPi = New ListPropertyInfo With {
		    .Name = "UserDefinedObnoraViewMembermatterretentions",
		    .Type = GetType(IUserDefinedObnoraViewMembermatterretentions),
		    .PropertyType = PropertyTypeEnum.CollectionLoadedOnDemand,
		    .IsValueType = False
		}
		ListPi.Relationship.TargetCollectionInterface = GetType(IUserDefinedObnoraViewMembermatterretentions)
		ListPi.Relationship.MinOccurs = 0
		ListPi.Relationship.MaxOccurs = 0
		' The retention view is matched on MatterId alone, so its rows are not narrowed by
		' customer or subcustomer.
		ListPi.Relationship.Add(New RelationshipPair("MatterId", "MatterId", True, ValuePropogationFlags.OnFill))
		ListPi.Relationship.RelationshipType = RelationshipTypeEnum.ParentChild
		ListPi.AccessModifier = AccessModifiers.Public
		Schema.Add(ListPi)
		' Registering the finished schema comes last, after every property and relationship has
		' been added.
		Schemas.Add(Schema)
	End Sub

	Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
		Dim type As Type
		Dim mi As MethodInfo
		' The descriptors describe the concrete item type resolved through App, not this
		' collection type.
		type = App.GetAPITypeForInterface(GetType(IUserDefinedMmMemberMatters))
		' FlattenHierarchy lets a public static PropertyDescriptors method declared on a base type
		' of the item be found too.
		mi = type.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
		' When the item type offers no such method, its properties are read through the standard
		' TypeDescriptor instead.
		If mi Is Nothing Then
			Return TypeDescriptor.GetProperties(type)
		Else
			' The method is static and takes no arguments, so it is invoked with Nothing for both
			' the target and the argument list.
			Return DirectCast(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
		End If
	End Function

End Class
End Namespace
