' Provides a typed, serializable collection of transcript course setup records that sits on the
' base business object collection. InitializeClass resolves the list and item interfaces to
' concrete types at runtime. InitializeSchema then maps each item property onto a column of
' USR_TRN_COURSE_SETUP and marks which properties form the composite key. The parameterized Fill
' resets the shared Filter, loads it with key values and calls the base Fill to load matching
' rows. CreateNew stamps AddedOn on each item it builds, and AddNew chains CreateNew, Add and the
' indexer to return the appended item.
Imports System.Runtime.Serialization

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedTranscriptCourseSetupList
	Inherits CALNENIX.API.Core.BusinessObjectCollection
	Implements IUserDefinedTranscriptCourseSetupList

	Public Sub New()
		MyBase.new()
	End Sub

	''' <summary>
	''' Creates a list scoped to an organization and organization unit, which the base class
	''' receives unchanged.
	''' </summary>
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.new(OrgId, OrgUnitId)
	End Sub

	''' <summary>
	''' Creates a list under a parent business object with the given name; InitializeClass keeps
	''' that name rather than replacing it.
	''' </summary>
	Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	''' <summary>
	''' Used when the list is rebuilt from serialized data; the info and context go straight to the
	''' base constructor.
	''' </summary>
	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.new(info, context)
	End Sub

	Protected Overrides Sub InitializeClass()
		' The class name is filled in only when Name is empty, so a name supplied through a
		' constructor survives.
		If Name.Length = 0 Then Name = "UserDefinedTranscriptCourseSetupList"

		CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.User

		_ListInterface = GetType(IUserDefinedTranscriptCourseSetupList)
		' Concrete types come from the application's interface-to-type mapping rather than being
		' hard-coded. InitializeSchema reads _ListInterface.FullName, so the interface fields must
		' be set before the schema is built.
		_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedTranscriptCourseSetup)
		_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
	End Sub

	Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedTranscriptCourseSetup Implements IUserDefinedTranscriptCourseSetupList.Item
		Get
			' An out-of-range index returns Nothing instead of throwing. For example, with 3
			' items, index 3 or -1 yields Nothing while 0 to 2 return the cast item.
			If nIndex >= 0 And nIndex < Items.Count Then Return DirectCast(MyBase.Item(nIndex), IUserDefinedTranscriptCourseSetup) Else Return Nothing
		End Get
	End Property

    ''' <summary>
    ''' Loads the rows matching one full key: organization, unit, course, setup id, requirement code
    ''' and the two facility values.
    ''' </summary>
    Public Overridable Overloads Sub Fill(ByVal OrganizationId As String, ByVal OrganizationUnitId As String, ByVal FacilityMasterCustomer As String, ByVal FacilitySubcustomer As Integer, ByVal CourseCode As String, ByVal SetupId As Long, ByVal RequirementCode As String) Implements IUserDefinedTranscriptCourseSetupList.Fill
        ' Clearing the filter first stops criteria from an earlier Fill on this list from
        ' combining with the new ones.
        Filter.Reset()
        Filter.Add("OrganizationId", OrganizationId)
        Filter.Add("OrganizationUnitId", OrganizationUnitId)
        Filter.Add("CourseCode", CourseCode)
        ' Numeric keys are passed as strings, so a SetupId of 42 is added as "42" and a
        ' FacilitySubcustomer of 7 as "7".
        Filter.Add("SetupId", CStr(SetupId))
        Filter.Add("RequirementCode", RequirementCode)
        Filter.Add("FacilityMasterCustomer", FacilityMasterCustomer)
        Filter.Add("FacilitySubcustomer", CStr(FacilitySubcustomer))
        ' The base Fill runs the query using the Filter built above.
        Me.Fill()
    End Sub

	''' <summary>
	''' The returned index is Count - 1 after the base Add, so adding to a list of 2 items returns
	''' 2.
	''' </summary>
	Public Overridable Function Add(ByVal Item As IUserDefinedTranscriptCourseSetup) As Integer Implements IUserDefinedTranscriptCourseSetupList.Add
		MyBase.Add(Item)

		Return Count - 1
	End Function

	Public Overridable Function AddNew() As IUserDefinedTranscriptCourseSetup Implements IUserDefinedTranscriptCourseSetupList.AddNew
		' The new item is read back through the bounds-checked indexer at the index Add reported.
		Return Item(Add(CreateNew))
	End Function

	Public Function CreateNew() As IUserDefinedTranscriptCourseSetup Implements IUserDefinedTranscriptCourseSetupList.CreateNew
		' The base factory builds an instance of the resolved item type. The item is not in the
		' list until Add is called, so CreateNew alone leaves the collection unchanged.
		Dim NewItem As IUserDefinedTranscriptCourseSetup = DirectCast(MyBase.BaseCreateNew(), IUserDefinedTranscriptCourseSetup)
		' Each new item gets the current local time here. The schema's AddedOn default is captured
		' only once, when the schema is built.
		NewItem.AddedOn = DateTime.Now
		Return NewItem
	End Function

	''' <summary>
	''' Shadows hides the base Remove so the interface binds to this typed signature; the work is
	''' done by the base class.
	''' </summary>
	Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedTranscriptCourseSetup) Implements IUserDefinedTranscriptCourseSetupList.Remove
		MyBase.Remove(Item)
	End Sub

	''' <summary>
	''' Set up the schema information that is unique to this class.
	''' </summary>
	Protected Overrides Sub InitializeSchema()
		Dim oSchema As CALNENIX.API.Core.ISchema
		Dim StartDateProperty As CALNENIX.API.Core.DateValuePropertyInfo
		Dim CHANGEDONProperty As CALNENIX.API.Core.DateValuePropertyInfo
		Dim FacilityMasterCustomerProperty As CALNENIX.API.Core.StringValuePropertyInfo
		Dim FacilitySubcustomerProperty As CALNENIX.API.Core.IntegerValuePropertyInfo
		Dim AddedBy As CALNENIX.API.Core.StringValuePropertyInfo
		Dim AddedOn As CALNENIX.API.Core.DateValuePropertyInfo
		Dim ConcurrencyId As CALNENIX.API.Core.LongValuePropertyInfo
		Dim ChangedBy As CALNENIX.API.Core.StringValuePropertyInfo
		Dim ChangedOn As CALNENIX.API.Core.DateValuePropertyInfo
		Dim Comments As CALNENIX.API.Core.StringValuePropertyInfo
		Dim CourseCodeProperty As CALNENIX.API.Core.StringValuePropertyInfo
		Dim EndDateProperty As CALNENIX.API.Core.DateValuePropertyInfo
		Dim OrganizationIdProperty As CALNENIX.API.Core.StringValuePropertyInfo
		Dim OrganizationUnitIdProperty As CALNENIX.API.Core.StringValuePropertyInfo
		Dim RequirementCodeProperty As CALNENIX.API.Core.CodePropertyInfo
		Dim RequirementSubcodeProperty As CALNENIX.API.Core.CodePropertyInfo
		Dim SetupIdProperty As CALNENIX.API.Core.LongValuePropertyInfo

		' The schema is keyed by the list interface's full name and maps to a database table
		' rather than another object type.
		oSchema = New CALNENIX.API.Core.Schema
		oSchema.Name = _ListInterface.FullName
		oSchema.ItemCaption = "Trn Course Setup"
		oSchema.TableName = "USR_TRN_COURSE_SETUP"
		oSchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

		OrganizationIdProperty = New CALNENIX.API.Core.StringValuePropertyInfo()
		With OrganizationIdProperty
			.Name = "OrganizationId"
			.ColumnName = "ORG_ID"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Org Id"
			.Description = "Org Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' The key positions used in this schema are 1 through 5, 15 and 16 for OrganizationId,
			' OrganizationUnitId, CourseCode, SetupId, RequirementCode, FacilityMasterCustomer and
			' FacilitySubcustomer. Every other property uses 0.
			.KeyPosition = 1
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			' The organization columns allow up to 8000 characters, while CourseCode is held to
			' 24.
			.MaxLength = 8000
		End With
		oSchema.Add(OrganizationIdProperty)
		OrganizationUnitIdProperty = New CALNENIX.API.Core.StringValuePropertyInfo()
		With OrganizationUnitIdProperty
			.Name = "OrganizationUnitId"
			.ColumnName = "ORG_UNIT_ID"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Org Unit Id"
			.Description = "Org Unit Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 2
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.MaxLength = 8000
		End With
		oSchema.Add(OrganizationUnitIdProperty)
		CourseCodeProperty = New CALNENIX.API.Core.StringValuePropertyInfo()
		With CourseCodeProperty
			.Name = "CourseCode"
			.ColumnName = "COURSE_CODE"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Course Code"
			.Description = "Course Code"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 3
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.MaxLength = 24
		End With
		oSchema.Add(CourseCodeProperty)
		SetupIdProperty = New CALNENIX.API.Core.LongValuePropertyInfo()
		With SetupIdProperty
			.Name = "SetupId"
			.ColumnName = "SETUP_ID"
			.Type = GetType(Long)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Setup Id"
			.Description = "Setup Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 4
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.DefaultValue = 0
			.MinValue = 0
			' SetupId is bounded to the range 0 to 999999999999 and defaults to 0.
			.MaxValue = 999999999999
		End With
		oSchema.Add(SetupIdProperty)
		RequirementCodeProperty = New CALNENIX.API.Core.CodePropertyInfo()
		With RequirementCodeProperty
			.Name = "RequirementCode"
			.ColumnName = "REQUIREMENT_CODE"
			.Type = GetType(CALNENIX.API.Core.AppCode)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.CodeProperty
			.Caption = "Requirement Code"
			.Description = "Requirement Code"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 5
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			' Requirement codes are looked up with fixed Subsystem and Type parameter values.
			.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "MTG", False))
			.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "REQUIREMENT", False))
		End With
		oSchema.Add(RequirementCodeProperty)
		RequirementSubcodeProperty = New CALNENIX.API.Core.CodePropertyInfo()
		With RequirementSubcodeProperty
			.Name = "RequirementSubcode"
			.ColumnName = "REQUIREMENT_SUBCODE"
			.Type = GetType(CALNENIX.API.Core.AppSubcode)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.CodeProperty
			.Caption = "Requirement Subcode"
			.Description = "Requirement Subcode"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			' The subcode lookup passes an empty Subsystem, unlike the requirement code's lookup.
			.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Subsystem", "", False))
			.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Type", "REQUIREMENT", False))
			' Unlike the other parameters, this one names the REQUIREMENT_CODE column and passes
			' True, so the subcode is tied to the row's requirement code.
			.Parameters.Add(New CALNENIX.API.Core.CodeParameter("Code", "REQUIREMENT_CODE", True))
		End With
		oSchema.Add(RequirementSubcodeProperty)
		StartDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo()
		With StartDateProperty
			.Name = "StartDate"
			.ColumnName = "START_DATE"
			.Type = GetType(DateTime)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Start Date"
			.Description = "Start Date"
			.IsValueType = True
			' StartDate is required, while EndDate below is optional.
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
		End With
		oSchema.Add(StartDateProperty)
		EndDateProperty = New CALNENIX.API.Core.DateValuePropertyInfo()
		With EndDateProperty
			.Name = "EndDate"
			.ColumnName = "END_DATE"
			.Type = GetType(DateTime)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "End Date"
			.Description = "End Date"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
		End With
		oSchema.Add(EndDateProperty)
		Comments = New CALNENIX.API.Core.StringValuePropertyInfo()
		With Comments
			.Name = "Comments"
			.ColumnName = "COMMENTS"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Comments"
			.Description = "Comments"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			' Comments are limited to 2000 characters and are not required.
			.MaxLength = 2000
		End With
		oSchema.Add(Comments)
		AddedBy = New CALNENIX.API.Core.StringValuePropertyInfo()
		With AddedBy
			.Name = "AddedBy"
			.ColumnName = "ADDOPER"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			' AddedBy and ChangedBy map to the ADDOPER and MODOPER columns with a 20-character
			' limit. Only AddedBy is required.
			.MaxLength = 20
		End With
		oSchema.Add(AddedBy)
		AddedOn = New CALNENIX.API.Core.DateValuePropertyInfo()
		With AddedOn
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(DateTime)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			' DateTime.Now is evaluated once, when this schema is initialized, so every item
			' relying on this default would share that moment.
			.DefaultValue = DateTime.Now
		End With
		oSchema.Add(AddedOn)
		ChangedBy = New CALNENIX.API.Core.StringValuePropertyInfo()
		With ChangedBy
			.Name = "ChangedBy"
			.ColumnName = "MODOPER"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Modified By"
			.Description = "Modified By"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.MaxLength = 20
		End With
		oSchema.Add(ChangedBy)
		ChangedOn = New CALNENIX.API.Core.DateValuePropertyInfo()
		With ChangedOn
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(DateTime)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
		End With
		oSchema.Add(ChangedOn)
		ConcurrencyId = New CALNENIX.API.Core.LongValuePropertyInfo()
		With ConcurrencyId
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			.Type = GetType(Long)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.DefaultValue = 0
			.MinValue = 0
			' ConcurrencyId shares SetupId's range of 0 to 999999999999 and starts at 0.
			.MaxValue = 999999999999
		End With
		oSchema.Add(ConcurrencyId)
		FacilityMasterCustomerProperty = New CALNENIX.API.Core.StringValuePropertyInfo()
		With FacilityMasterCustomerProperty
			.Name = "FacilityMasterCustomer"
			.ColumnName = "FACILITY_MAST_CUST"
			.Type = GetType(String)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Facility Mast Cust"
			.Description = "Facility Mast Cust"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' The facility key positions jump to 15 and 16 rather than continuing from 5.
			.KeyPosition = 15
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.MaxLength = 12
		End With
		oSchema.Add(FacilityMasterCustomerProperty)
		FacilitySubcustomerProperty = New CALNENIX.API.Core.IntegerValuePropertyInfo()
		With FacilitySubcustomerProperty
			.Name = "FacilitySubcustomer"
			.ColumnName = "FACILITY_SUB_CUST"
			.Type = GetType(Integer)
			.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.DatabaseProperty
			.Caption = "Facility Sub Cust"
			.Description = "Facility Sub Cust"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 16
			.AccessModifier = CALNENIX.Enumerations.AccessModifiers.Read
			.DefaultValue = 0
			.MinValue = 0
			' FacilitySubcustomer is limited to 0 through 999 and defaults to 0.
			.MaxValue = 999
		End With
		oSchema.Add(FacilitySubcustomerProperty)

		' The finished schema is registered only after all properties have been added.
		Schemas.Add(oSchema)
	End Sub

	''' <summary>
	''' Returns the item type's property descriptors without needing an instance. It prefers a
	''' public static PropertyDescriptors method on the resolved implementation type, including one
	''' inherited through FlattenHierarchy.
	''' </summary>
	Public Overloads Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
		Dim oInterfaceType As Type
		Dim oImplementationType As Type
		Dim oGetProperties As System.Reflection.MethodInfo

		oInterfaceType = GetType(IUserDefinedTranscriptCourseSetup)
		oImplementationType = [Global].App.GetAPITypeForInterface(oInterfaceType)

		oGetProperties = oImplementationType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
		If oGetProperties Is Nothing Then
			' When the implementation type has no such method, the standard TypeDescriptor
			' reflection over its properties is used instead.
			Return System.ComponentModel.TypeDescriptor.GetProperties(oImplementationType)
		Else
			' The method is static, so it is invoked with no target and no arguments, and its
			' result is cast to the descriptor collection.
			Return CType(oGetProperties.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If
	End Function

End Class
End Namespace
