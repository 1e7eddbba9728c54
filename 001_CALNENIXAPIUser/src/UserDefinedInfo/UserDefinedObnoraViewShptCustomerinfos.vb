' Exposes the rows of the USR_OBNORA_VW_SHPT_CustomerInfo database view as a typed collection
' built on BusinessObjectCollection. InitializeClass sets the collection name and namespace and
' resolves the concrete list and item types from their interfaces. InitializeSchema then describes
' every view column, using _ListInterface, which InitializeClass sets, so the two hooks depend on
' that order. Callers load rows with Fill(CustomerId), which resets the shared Filter, adds one
' criterion and runs the base load. New items come from CreateNew and AddNew, which wrap the base
' creation and add steps. The shared PropertyDescriptors function gives data-binding metadata
' without an instance.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
	
	''' <summary>
	''' Collection of rows from the USR_OBNORA_VW_SHPT_CustomerInfo view. The concrete list and
	''' item types are not fixed here but looked up from their interfaces at run time, so callers
	''' should work through IUserDefinedObnoraViewShptCustomerinfos and
	''' IUserDefinedObnoraViewShptCustomerinfo.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedObnoraViewShptCustomerinfos
		Inherits BusinessObjectCollection
		Implements IUserDefinedObnoraViewShptCustomerinfos
		
		''' <summary>
		''' Parameterless constructor; all setup is left to the base class and the InitializeClass
		''' and InitializeSchema overrides.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub
		
		''' <summary>
		''' Passes the organization and organization-unit identifiers straight to the base
		''' constructor, which decides how they are used.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub
		
		''' <summary>
		''' Builds the collection as a named child of ParentObject; a non-empty Name given here
		''' survives InitializeClass, which only sets a default when Name is empty.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub
		
		''' <summary>
		''' Deserialization constructor required by the Serializable attribute, so a formatter can
		''' rebuild the collection; it forwards the stored state to the base class.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub
		
		''' <summary>
		''' Base-class hook that fills in identity and type information. It must run before
		''' InitializeSchema, because that method reads _ListInterface.FullName and would fail with
		''' a NullReferenceException if the field were still Nothing.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Keeps a caller-supplied name, for example one passed through the Name/ParentObject
			' constructor, and falls back to the class name only when Name is empty.
			If Name.Length = 0 Then
				Name = "UserDefinedObnoraViewShptCustomerinfos"
			End If
			CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedObnoraViewShptCustomerinfos)
			' The concrete list type is looked up from the interface at run time rather than fixed
			' here, so it is whatever type App maps IUserDefinedObnoraViewShptCustomerinfos to.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedObnoraViewShptCustomerinfo)
			' The item type is resolved the same way; BaseCreateNew and the casts in this class
			' depend on that type implementing IUserDefinedObnoraViewShptCustomerinfo.
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)
		End Sub
		
		''' <summary>
		''' Default property, so coll(i) works. An index outside 0 to Count - 1 returns Nothing
		''' instead of throwing: with 3 items, coll(2) is the last row, and coll(3) or coll(-1) give
		''' Nothing. Callers must check for Nothing.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptCustomerinfo Implements IUserDefinedObnoraViewShptCustomerinfos.Item
			Get
				' Both bounds are checked here. The non-short-circuit And is harmless because
				' neither side can throw.
				If (nIndex >= 0) And (nIndex < Items.Count) Then
					Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewShptCustomerinfo)
				Else
					Return Nothing
				End If
			End Get
		End Property
		
		''' <summary>
		''' Loads all view rows for one customer. The work is done by the parameterless Fill, and
		''' the only input this overload adds is the CustomerId criterion.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal CustomerId As String) Implements IUserDefinedObnoraViewShptCustomerinfos.Fill
			' Clears earlier criteria first. Without it, a second call such as Fill("A") followed
			' by Fill("B") would leave the "A" criterion in the filter as well.
			Filter.Reset
			' The filter key is the property name CustomerId, not the column name CUSTOMER_ID; the
			' schema maps one to the other.
			Filter.Add("CustomerId", CustomerId)
			' Runs the parameterless base load only after the filter holds exactly this one
			' criterion.
			Fill()
		End Sub
		
		''' <summary>
		''' Returns Count - 1, which is the index of the new item when the base Add appends it at
		''' the end. For example, with 2 items already present, Count becomes 3 and Add returns 2.
		''' </summary>
		Public Overridable Function Add(ByVal Item As IUserDefinedObnoraViewShptCustomerinfo) As Integer Implements IUserDefinedObnoraViewShptCustomerinfos.Add
			' The base collection owns storage, so the item goes in through MyBase.Add rather than
			' any list kept here.
			MyBase.Add(Item)
			Add = Count - 1
		End Function
		
		''' <summary>
		''' Creates an item, adds it, and returns it through the typed Item property. The index that
		''' Add returns is used to find it again.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedObnoraViewShptCustomerinfo Implements IUserDefinedObnoraViewShptCustomerinfos.AddNew
			' Order matters: CreateNew runs first, Add appends and yields the index, and Item
			' reads the item back. A wrong index from Add would make this return Nothing.
			AddNew = Me.Item(Add(CreateNew))
		End Function
		
		''' <summary>
		''' Creation is delegated to BaseCreateNew, which builds an instance of the type resolved in
		''' InitializeClass.
		''' </summary>
		Public Function CreateNew() As IUserDefinedObnoraViewShptCustomerinfo Implements IUserDefinedObnoraViewShptCustomerinfos.CreateNew
			' CType throws InvalidCastException if the object BaseCreateNew returns does not
			' implement IUserDefinedObnoraViewShptCustomerinfo.
			Return CType(BaseCreateNew(),IUserDefinedObnoraViewShptCustomerinfo)
		End Function
		
		''' <summary>
		''' Removal goes straight to the base collection. This class adds no checks of its own.
		''' </summary>
		Public Overridable Sub Remove(ByVal Item As IUserDefinedObnoraViewShptCustomerinfo) Implements IUserDefinedObnoraViewShptCustomerinfos.Remove
			MyBase.Remove(Item)
		End Sub
		
		''' <summary>
		''' Base-class hook that describes the view's columns. Each column becomes a
		''' StringValuePropertyInfo linking a property name to a view column, and all of them are
		''' collected into one Schema that is registered at the end.
		''' </summary>
		Protected Overrides Sub InitializeSchema()
			Dim Schema As ISchema
			Dim dpiCustomerId As StringValuePropertyInfo
			Dim dpiOrganizationName As StringValuePropertyInfo
			Dim dpiSiteCollection As StringValuePropertyInfo
			Dim dpiSiteUrl As StringValuePropertyInfo
			Dim dpiUltimateParentCustomerId As StringValuePropertyInfo
			Dim dpiUltimateParentOrganizationName As StringValuePropertyInfo
			Dim dpiUpSiteCollection As StringValuePropertyInfo
			Dim dpiUpSiteUrl As StringValuePropertyInfo
			Dim dpiParentCustomerId As StringValuePropertyInfo
			Dim dpiParentOrganizationName As StringValuePropertyInfo
			Dim dpiParentSiteCollection As StringValuePropertyInfo
			Dim dpiParentUrl As StringValuePropertyInfo
			Dim dpiMemberStatus As StringValuePropertyInfo
			Dim dpiMainContact As StringValuePropertyInfo
			Dim dpiMainContactPhone As StringValuePropertyInfo
			Dim dpiMainContactEmail As StringValuePropertyInfo
			Dim dpiStaffAssignedCustomerId As StringValuePropertyInfo
			Dim dpiStaffAssigned As StringValuePropertyInfo
			Dim dpiStaffAssignedEmail As StringValuePropertyInfo
			Dim dpiAnniversaryDate As StringValuePropertyInfo
			Dim dpiDuesAmount As StringValuePropertyInfo
			Dim dpiTimeslipHoursLastYear As StringValuePropertyInfo
			Dim dpiCityState As StringValuePropertyInfo
			Dim dpiPhysicalGoogleLink As StringValuePropertyInfo
			Dim dpiMailGoogleLink As StringValuePropertyInfo
			
			Schema = New CALNENIX.API.Core.Schema
			' The schema is named after the list interface's full name, which is why
			' InitializeClass must already have set _ListInterface.
			Schema.Name = _ListInterface.FullName
			Schema.ItemCaption = "USR_OBNORA_VW_SHPT_CustomerInfo"
			Schema.TableName = "USR_OBNORA_VW_SHPT_CustomerInfo"
			' Marks the source as a database view rather than a table.
			Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View
			
			
			' CustomerId is the only column given a non-zero KeyPosition, so it alone identifies a
			' row. Every other column below uses KeyPosition 0.
			dpiCustomerId = New StringValuePropertyInfo
			With dpiCustomerId
				.Name = "CustomerId"
				' ColumnName is the view's column, and Name is the property name used by
				' Filter.Add in Fill.
				.ColumnName = "CUSTOMER_ID"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Customer Id"
				.Description = "Customer Id"
				.IsValueType = True
				' Every column in this schema is marked required and non-Unicode, and each has
				' type System.String, even those named for dates, amounts or hours.
				.IsRequired = True
				.Unicode = False
				' KeyPosition 1 makes this the first, and here the only, part of the row key.
				.KeyPosition = 1
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				' A limit of 8000 is used for the free-length text columns. Shorter limits below
				' (255, 100, 24, 12) apply only to the columns that set them.
				.MaxLength = 8000
			End With
			Schema.Add(dpiCustomerId)
			
			
			dpiOrganizationName = New StringValuePropertyInfo
			With dpiOrganizationName
				.Name = "OrganizationName"
				.ColumnName = "ORG_NAME"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Org Name"
				.Description = "Org Name"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiOrganizationName)
			
			
			dpiSiteCollection = New StringValuePropertyInfo
			With dpiSiteCollection
				.Name = "SiteCollection"
				.ColumnName = "SITE_COLLECTION"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Site Collection"
				.Description = "Site Collection"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				' Site-collection columns are limited to 255 characters, the same limit used for
				' UpSiteCollection and ParentSiteCollection.
				.MaxLength = 255
			End With
			Schema.Add(dpiSiteCollection)
			
			
			dpiSiteUrl = New StringValuePropertyInfo
			With dpiSiteUrl
				.Name = "SiteUrl"
				.ColumnName = "SITE_URL"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Site Url"
				.Description = "Site Url"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				' URL columns here are limited to 24 characters, the same limit used for UpSiteUrl
				' and ParentUrl.
				.MaxLength = 24
			End With
			Schema.Add(dpiSiteUrl)
			
			
			' The UltimateParent, Up and Parent groups repeat the customer, organization,
			' site-collection and URL columns, each with the same lengths as the matching base
			' column.
			dpiUltimateParentCustomerId = New StringValuePropertyInfo
			With dpiUltimateParentCustomerId
				.Name = "UltimateParentCustomerId"
				.ColumnName = "ULTIMATE_PARENT_CUSTOMER_ID"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Ultimate Parent Customer Id"
				.Description = "Ultimate Parent Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiUltimateParentCustomerId)
			
			
			dpiUltimateParentOrganizationName = New StringValuePropertyInfo
			With dpiUltimateParentOrganizationName
				.Name = "UltimateParentOrganizationName"
				.ColumnName = "ULTIMATE_PARENT_ORG_NAME"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Ultimate Parent Org Name"
				.Description = "Ultimate Parent Org Name"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiUltimateParentOrganizationName)
			
			
			dpiUpSiteCollection = New StringValuePropertyInfo
			With dpiUpSiteCollection
				.Name = "UpSiteCollection"
				.ColumnName = "UP_SITE_COLLECTION"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Up Site Collection"
				.Description = "Up Site Collection"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 255
			End With
			Schema.Add(dpiUpSiteCollection)
			
			
			dpiUpSiteUrl = New StringValuePropertyInfo
			With dpiUpSiteUrl
				.Name = "UpSiteUrl"
				.ColumnName = "UP_SITE_URL"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Up Site Url"
				.Description = "Up Site Url"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 24
			End With
			Schema.Add(dpiUpSiteUrl)
			
			
			dpiParentCustomerId = New StringValuePropertyInfo
			With dpiParentCustomerId
				.Name = "ParentCustomerId"
				.ColumnName = "PARENT_CUSTOMER_ID"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Parent Customer Id"
				.Description = "Parent Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiParentCustomerId)
			
			
			dpiParentOrganizationName = New StringValuePropertyInfo
			With dpiParentOrganizationName
				.Name = "ParentOrganizationName"
				.ColumnName = "PARENT_ORG_NAME"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Parent Org Name"
				.Description = "Parent Org Name"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiParentOrganizationName)
			
			
			dpiParentSiteCollection = New StringValuePropertyInfo
			With dpiParentSiteCollection
				.Name = "ParentSiteCollection"
				.ColumnName = "PARENT_SITE_COLLECTION"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Parent Site Collection"
				.Description = "Parent Site Collection"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 255
			End With
			Schema.Add(dpiParentSiteCollection)
			
			
			dpiParentUrl = New StringValuePropertyInfo
			With dpiParentUrl
				.Name = "ParentUrl"
				.ColumnName = "PARENT_URL"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Parent Url"
				.Description = "Parent Url"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 24
			End With
			Schema.Add(dpiParentUrl)
			
			
			dpiMemberStatus = New StringValuePropertyInfo
			With dpiMemberStatus
				.Name = "MemberStatus"
				.ColumnName = "MEMBER_STATUS"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Member Status"
				.Description = "Member Status"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiMemberStatus)
			
			
			dpiMainContact = New StringValuePropertyInfo
			With dpiMainContact
				.Name = "MainContact"
				.ColumnName = "MAIN_CONTACT"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Main Contact"
				.Description = "Main Contact"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiMainContact)
			
			
			dpiMainContactPhone = New StringValuePropertyInfo
			With dpiMainContactPhone
				.Name = "MainContactPhone"
				.ColumnName = "MAIN_CONTACT_PHONE"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Main Contact Phone"
				.Description = "Main Contact Phone"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				' Phone and email columns are limited to 100 characters, the same limit used for
				' MainContactEmail and StaffAssignedEmail.
				.MaxLength = 100
			End With
			Schema.Add(dpiMainContactPhone)
			
			
			dpiMainContactEmail = New StringValuePropertyInfo
			With dpiMainContactEmail
				.Name = "MainContactEmail"
				.ColumnName = "MAIN_CONTACT_EMAIL"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Main Contact Email"
				.Description = "Main Contact Email"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 100
			End With
			Schema.Add(dpiMainContactEmail)
			
			
			dpiStaffAssignedCustomerId = New StringValuePropertyInfo
			With dpiStaffAssignedCustomerId
				.Name = "StaffAssignedCustomerId"
				.ColumnName = "STAFF_ASSIGNED_CUSTOMER_ID"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Staff Assigned Customer Id"
				.Description = "Staff Assigned Customer Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				' The shortest limit in the schema: 12 characters, unlike the 8000 used for
				' CustomerId.
				.MaxLength = 12
			End With
			Schema.Add(dpiStaffAssignedCustomerId)
			
			
			dpiStaffAssigned = New StringValuePropertyInfo
			With dpiStaffAssigned
				.Name = "StaffAssigned"
				.ColumnName = "STAFF_ASSIGNED"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Staff Assigned"
				.Description = "Staff Assigned"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiStaffAssigned)
			
			
			dpiStaffAssignedEmail = New StringValuePropertyInfo
			With dpiStaffAssignedEmail
				.Name = "StaffAssignedEmail"
				.ColumnName = "STAFF_ASSIGNED_EMAIL"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Staff Assigned Email"
				.Description = "Staff Assigned Email"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 100
			End With
			Schema.Add(dpiStaffAssignedEmail)
			
			
			dpiAnniversaryDate = New StringValuePropertyInfo
			With dpiAnniversaryDate
				.Name = "AnniversaryDate"
				.ColumnName = "ANNIVERSARY_DATE"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Anniversary Date"
				.Description = "Anniversary Date"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			' Although named as a date, this value is stored and exposed as a string of up to 8000
			' characters, so callers must parse it themselves.
			Schema.Add(dpiAnniversaryDate)
			
			
			dpiDuesAmount = New StringValuePropertyInfo
			With dpiDuesAmount
				.Name = "DuesAmount"
				.ColumnName = "DUES_AMOUNT"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Dues Amount"
				.Description = "Dues Amount"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			' The amount is kept as text. Numeric use requires conversion by the caller.
			Schema.Add(dpiDuesAmount)
			
			
			dpiTimeslipHoursLastYear = New StringValuePropertyInfo
			With dpiTimeslipHoursLastYear
				.Name = "TimeslipHoursLastYear"
				.ColumnName = "TIMESLIP_HOURS_LAST_YEAR"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Timeslip Hours Last Year"
				.Description = "Timeslip Hours Last Year"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiTimeslipHoursLastYear)
			
			
			dpiCityState = New StringValuePropertyInfo
			With dpiCityState
				.Name = "CityState"
				.ColumnName = "CITY_STATE"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "City State"
				.Description = "City State"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiCityState)
			
			
			dpiPhysicalGoogleLink = New StringValuePropertyInfo
			With dpiPhysicalGoogleLink
				.Name = "PhysicalGoogleLink"
				.ColumnName = "PHYSICAL_GOOGLE_LINK"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Physical Google Link"
				.Description = "Physical Google Link"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiPhysicalGoogleLink)
			
			
			dpiMailGoogleLink = New StringValuePropertyInfo
			With dpiMailGoogleLink
				.Name = "MailGoogleLink"
				.ColumnName = "MAIL_GOOGLE_LINK"
				.Type = GetType(System.String)
				.PropertyType =  CALNENIX.Enumerations.PropertyTypeEnum.DatabaseField
				.Caption = "Mail Google Link"
				.Description = "Mail Google Link"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = CALNENIX.Enumerations.AccessModifiers.PublicReadWrite
				.MaxLength = 8000
			End With
			Schema.Add(dpiMailGoogleLink)
			
			
			' Only this call makes the schema known to the base collection; a column built above
			' but not passed to Schema.Add before this point is ignored.
			Schemas.Add(Schema)
			
		End Sub
		
		''' <summary>
		''' Shared, so binding code can get column metadata without creating a collection. The
		''' descriptors come from the item type, not from the collection.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			' Resolves the item type the same way InitializeClass does; if App returned Nothing,
			' the GetMethod call below would throw a NullReferenceException.
			Dim t As Type = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewShptCustomerinfo))
			' FlattenHierarchy lets a public static PropertyDescriptors declared on a base class
			' of the item type be found too. GetMethod by name alone throws
			' AmbiguousMatchException if several such overloads exist.
			Dim m As Reflection.MethodInfo = t.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			
			' When the item type has no such method, the standard TypeDescriptor properties of
			' that type are returned instead. When the method exists it is invoked with no
			' instance and no arguments, so it has to be static and parameterless.
			If m Is Nothing Then
				Return TypeDescriptor.GetProperties(t)
			Else
				'Calls the item type's PropertyDescriptors method
				Return CType(m.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function
		
	End Class
	
	
End Namespace
