Imports CALNENIX.API.Core
Imports System.Runtime.Serialization.Formatters
Imports System.Reflection

Namespace UserDefinedInfo


''' <summary>
''' Collection of queued contact entries for one customer change, stored in USR_CUS_UPDATE_COMM_ADD.
''' Each entry is keyed by master customer, sub customer, change and communication add id, in that
''' order.
''' </summary>
<Serializable()> _
Public Class UserDefinedCustomerUpdateCommunicationAdds
Inherits CALNENIX.API.Core.BusinessObjectCollection
Implements IUserDefinedCustomerUpdateCommunicationAdds


''' <summary>
''' Default Constructor
''' </summary>
''' <remarks></remarks>
Public Sub New()

MyBase.New

End Sub

''' <summary>
''' Overloaded Constructor that take the Organization Id and Organization Unit Id as parameters.  This
'''	constructor is used primarily when creating a New() Business Object that will take advantage of any
'''	processing rules that can be run in the New or AddNew state, i.e. setting default values for properties.
''' </summary>
''' <param name="OrgId"></param>
''' <param name="OrgUnitId"></param>
''' <remarks></remarks>
Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)

MyBase.New(OrgId, OrgUnitId)

End Sub

''' <summary>
''' Overloaded Constructor that take the caption and Parent Object as parameters.  This
'''	constructor is used primarily when creating a Child Collection Object that will always
'''	be tied to a Parent relationship.
''' </summary>
''' <param name="Name"></param>
''' <param name="ParentObject"></param>
''' <remarks></remarks>
Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

MyBase.New(Name, ParentObject)

End Sub

''' <summary>
''' Constructor used in the deserialization process.
''' </summary>
''' <param name="info"></param>
''' <param name="context"></param>
''' <remarks></remarks>
Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

' Needed to rebuild the collection when it is deserialized. The signature must stay as it is.
MyBase.New(info, context)

End Sub

''' <summary>
''' Initalize Class Method
''' </summary>
''' <remarks></remarks>
Protected Overrides Sub InitializeClass()

	'Check the Name for a Value, if there is none then use the interface name
	'minus the I as the Object Name, OR the Object Name (i.e. Property/Collection
	'name) should already be set.  Do Not use the Class name.
	If (Me.Name.Length = 0) Then
		' Only an empty name is replaced, so a name given through the parent constructor is kept.
		Me.Name = "UserDefinedCustomerUpdateCommunicationAdds"
	End If

	'Set the CALNENIXNamespace to the enum for this Class
	Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedCustomerUpdateCommunicationAdds

	'Set the Runtime Type of the Class
	Me._ListInterface = GetType(IUserDefinedCustomerUpdateCommunicationAdds)
	' The concrete list type is looked up from the interface at run time rather than taken from
	' this class.
	Me._ListType = App.GetAPITypeForInterface(Me._ListInterface)

	'Set the Runtime Type of Each Item in the Collection
	Me._ItemInterface = GetType(IUserDefinedCustomerUpdateCommunicationAdd)
	' Items are created as whatever concrete type is resolved for the item interface.
	Me._ItemType = App.GetAPITypeForInterface(Me._ItemInterface)

End Sub

''' <summary>
'''Get the item at the specificed index within the collection
''' </summary>
''' <param name="nIndex"></param>
''' <value></value>
''' <returns></returns>
''' <remarks></remarks>
Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedCustomerUpdateCommunicationAdd Implements IUserDefinedCustomerUpdateCommunicationAdds.Item
	Get
		' An index that is negative or not below Count gives Nothing instead of an exception, so
		' callers must check for Nothing.
		If nIndex >= 0 And nIndex < Me.Items.Count Then
            Return CType(MyBase.Item(nIndex), IUserDefinedCustomerUpdateCommunicationAdd)
		Else
			Return Nothing
		End If
	End Get
End Property

''' <summary>
''' Fill Method
'''	The Fill Method, fills a business object with the data for a specific instance.  That is,
'''	for each of the Key properties defined on the Business Object, a corresponding value must be
'''	passed to the Fill method as criteria to retrieve this instance.  If there are multiple keys to
'''	the business object being filled, the Data Engine will take the values for those Keys and build a
'''	concatenated where clause that is appended to the SELECT statement to retrieve the values for this fill.
''' </summary>
''' <param name="MasterCustomerId"></param>
''' <param name="SubcustomerId"></param>
''' <param name="ChangeId"></param>
''' <param name="CommunicationAddId"></param>
''' <remarks></remarks>
Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, _
							ByVal SubcustomerId As Integer, _
							ByVal ChangeId As Long, _
							ByVal CommunicationAddId As Long) Implements IUserDefinedCustomerUpdateCommunicationAdds.Fill

	' Clears any criteria left from an earlier Fill, so keys from a previous call are not combined
	' with these.
	Filter.Reset()

	' The filter names must match the schema property Names, not the column names.
	Filter.Add("MasterCustomerId", MasterCustomerId)
	' The numeric keys are passed as plain digit strings, for example ChangeId 12345 becomes
	' "12345".
	Filter.Add("SubcustomerId", CStr(SubcustomerId))
	Filter.Add("ChangeId", CStr(ChangeId))
	Filter.Add("CommunicationAddId", CStr(CommunicationAddId))

	' Runs the load using the four criteria just set.
	Fill()

End Sub

''' <summary>
'''Overloaded Add Method that takes an instance of the business object as a parameter, as compared
'''to Add with no parameters that creates an instance of the business object within the collection.
''' </summary>
''' <param name="Item"></param>
''' <remarks></remarks>
Public Overridable Overloads Function Add(ByVal Item As IUserDefinedCustomerUpdateCommunicationAdd) As Integer Implements IUserDefinedCustomerUpdateCommunicationAdds.Add

	MyBase.Add(Item)
	' The returned index is the last position in the list. AddNew depends on this being the
	' position of the item just added.
	Return Me.Count - 1

End Function

''' <summary>
'''Adds a new instance of the object to the collection
''' </summary>
''' <remarks></remarks>
Public Overridable Function AddNew() As IUserDefinedCustomerUpdateCommunicationAdd Implements IUserDefinedCustomerUpdateCommunicationAdds.AddNew

	' If the item did not land at the last position, Item returns Nothing here rather than
	' throwing.
	Return Me.Item(Add(CreateNew()))

End Function

''' <summary>
''' Create New instance of the object
''' </summary>
''' <remarks></remarks>
Public Function CreateNew() As IUserDefinedCustomerUpdateCommunicationAdd Implements IUserDefinedCustomerUpdateCommunicationAdds.CreateNew

	Dim myItem As IUserDefinedCustomerUpdateCommunicationAdd = CType(MyBase.BaseCreateNew(), IUserDefinedCustomerUpdateCommunicationAdd)
	myItem.AddedOn = System.DateTime.Now
	Return myItem

End Function

''' <summary>
'''Overloaded Remove method that removes a specific instance of the business object from the collection.
''' </summary>
''' <param name="Item"></param>
''' <remarks></remarks>
Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedCustomerUpdateCommunicationAdd) Implements IUserDefinedCustomerUpdateCommunicationAdds.Remove

	MyBase.Remove(Item)

End Sub

''' <summary>
''' Initialize Schema Method
'''	The Initialize Schema Method is overridden within each class and interface.  It is in
'''	this method that each of the properties are defined.  The CALNENIX.API.Core.PropertyInfo Collection
'''	on the CALNENIX.API.Core.Schema Object is filled.  Each of the properties that are added to the
'''	Schema Object contain all of the attributes of the property that are used by the data engine
'''	and base class to manage the data within each of the properties.
''' </summary>
''' <remarks></remarks>
Protected Overrides Sub InitializeSchema()

	'Add the Schema Entry for this object
	Dim mySchema As ISchema = New Schema

	'Set the Name Property of the Schema Object to the Full Name of the Interface Type
	mySchema.Name = Me._ListInterface.FullName

	'Set the CustomProperties
	mySchema.ItemCaption = "Customer Update Communication Add"
	' This is the table the data engine reads from and writes to for these entries.
	mySchema.TableName = "USR_CUS_UPDATE_COMM_ADD"
	mySchema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.Table

	' Master Customer Id
	Dim myMasterCustomerId As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
	With myMasterCustomerId
	.Name = "MasterCustomerId"
	.ColumnName = "MASTER_CUSTOMER_ID"
	.Type = GetType(System.String)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Master Customer Id"
	.Description = "Master Customer Id"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	' Key positions 1 to 4 follow the order of the Fill parameters. Fields with position 0 are not
	' part of the key.
	.KeyPosition = 1
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	' At most 12 characters, non-Unicode.
	.MaxLength = 12
	End With
	mySchema.Add(myMasterCustomerId)

	' Sub Customer Id
	Dim mySubcustomerId As CALNENIX.API.Core.IntegerValuePropertyInfo = New CALNENIX.API.Core.IntegerValuePropertyInfo
	With mySubcustomerId
	.Name = "SubcustomerId"
	.ColumnName = "SUB_CUSTOMER_ID"
	.Type = GetType(System.Int32)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Sub Customer Id"
	.Description = "Sub Customer Id"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 2
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.DefaultValue = 0
	.MinValue = 0
	' Sub customer ids range from 0 to 999 and default to 0.
	.MaxValue = 999
	End With
	mySchema.Add(mySubcustomerId)

	' Change Id
	Dim myChangeId As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
	With myChangeId
	.Name = "ChangeId"
	.ColumnName = "CHANGE_ID"
	.Type = GetType(System.Int64)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Change Id"
	.Description = "Change Id"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 3
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.DefaultValue = 0
	.MinValue = 0
	' 999999999999 is twelve nines. It fits in Int64 but not in Int32, which is why the id is a
	' Long.
	.MaxValue = 999999999999
	End With
	mySchema.Add(myChangeId)

	' Comm Add Id
	Dim myCommunicationAddId As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
	With myCommunicationAddId
	.Name = "CommunicationAddId"
	.ColumnName = "COMM_ADD_ID"
	.Type = GetType(System.Int64)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Comm Add Id"
	.Description = "Comm Add Id"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 4
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	' This is the only key marked as auto-numbered.
	.IsAutoNumbered = True
	.DefaultValue = 0
	.MinValue = 0
	.MaxValue = 999999999999
	End With
	mySchema.Add(myCommunicationAddId)

	' Label Name
	Dim myLabelName As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
	With myLabelName
	.Name = "LabelName"
	.ColumnName = "LABEL_NAME"
	.Type = GetType(System.String)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Label Name"
	.Description = "Label Name"
	.IsValueType = True
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.MaxLength = 8000
	End With
	mySchema.Add(myLabelName)

	' Replace Communication
	Dim myReplaceCommunicationFlag As CALNENIX.API.Core.BooleanValuePropertyInfo = New CALNENIX.API.Core.BooleanValuePropertyInfo
	With myReplaceCommunicationFlag
	.Name = "ReplaceCommunicationFlag"
	.ColumnName = "REPLACE_COMM_FLAG"
	.Type = GetType(System.Boolean)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Replace Communication"
	.Description = "Replace Communication"
	.IsValueType = True
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	' Defaults to False, so an entry does not replace an existing communication unless it is set.
	.DefaultValue = False
	End With
	mySchema.Add(myReplaceCommunicationFlag)

	' Communication Type to Replace
	Dim myReplaceCommunicationType As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo
	With myReplaceCommunicationType
	.Name = "ReplaceCommunicationType"
	.ColumnName = "REPLACE_COMM_TYPE"
	.Type = GetType(CALNENIX.API.Core.AppCode)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
	.Caption = "Communication Type to Replace"
	.Description = "Communication Type to Replace"
	.IsValueType = True
	' Optional, like the other replace fields. Only the new communication's type, location and
	' formatted text are required.
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	' Uses the same code list (CUS, COMM_TYPE) as CommunicationTypeCode, so the type being
	' replaced and the new type take the same values.
	.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
	.Parameters.Add(New CodeParameter("Type", "COMM_TYPE", False))
	End With
	mySchema.Add(myReplaceCommunicationType)

	' Communication Location to Replace
	Dim myReplaceCommunicationLocationCode As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo
	With myReplaceCommunicationLocationCode
	.Name = "ReplaceCommunicationLocationCode"
	.ColumnName = "REPLACE_COMM_LOCATION_CODE"
	.Type = GetType(CALNENIX.API.Core.AppCode)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
	.Caption = "Communication Location to Replace"
	.Description = "Communication Location to Replace"
	.IsValueType = True
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	' Uses the same code list (CUS, COMM_LOCATION) as CommunicationLocationCode.
	.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
	.Parameters.Add(New CodeParameter("Type", "COMM_LOCATION", False))
	End With
	mySchema.Add(myReplaceCommunicationLocationCode)

	' Formatted Communication to Replace
	Dim myReplaceCommunicationFormatted As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
	With myReplaceCommunicationFormatted
	.Name = "ReplaceCommunicationFormatted"
	.ColumnName = "REPLACE_COMM_FORMATTED"
	.Type = GetType(System.String)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Formatted Communication to Replace"
	.Description = "Formatted Communication to Replace"
	.IsValueType = True
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.MaxLength = 8000
	End With
	mySchema.Add(myReplaceCommunicationFormatted)

	' Communication Type
	Dim myCommunicationTypeCode As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo
	With myCommunicationTypeCode
	.Name = "CommunicationTypeCode"
	.ColumnName = "COMM_TYPE_CODE"
	.Type = GetType(CALNENIX.API.Core.AppCode)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
	.Caption = "Communication Type"
	.Description = "Communication Type"
	.IsValueType = True
	' Required, unlike the replace type above.
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
	.Parameters.Add(New CodeParameter("Type", "COMM_TYPE", False))
	End With
	mySchema.Add(myCommunicationTypeCode)

	' Communication Location
	Dim myCommunicationLocationCode As CALNENIX.API.Core.CodePropertyInfo = New CALNENIX.API.Core.CodePropertyInfo
	With myCommunicationLocationCode
	.Name = "CommunicationLocationCode"
	.ColumnName = "COMM_LOCATION_CODE"
	.Type = GetType(CALNENIX.API.Core.AppCode)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Code
	.Caption = "Communication Location"
	.Description = "Communication Location"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.Parameters.Add(New CodeParameter("Subsystem", "CUS", False))
	.Parameters.Add(New CodeParameter("Type", "COMM_LOCATION", False))
	End With
	mySchema.Add(myCommunicationLocationCode)

	' Formatted Communication
	Dim myCommunicationFormatted As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
	With myCommunicationFormatted
	.Name = "CommunicationFormatted"
	.ColumnName = "COMM_FORMATTED"
	.Type = GetType(System.String)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Formatted Communication"
	.Description = "Formatted Communication"
	.IsValueType = True
	' Required text of up to 8000 non-Unicode characters.
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.MaxLength = 8000
	End With
	mySchema.Add(myCommunicationFormatted)

	' Added By
	Dim myAddedBy As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
	With myAddedBy
	.Name = "AddedBy"
	' The column name differs from the property name. Queries use ADDOPER.
	.ColumnName = "ADDOPER"
	.Type = GetType(System.String)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Added By"
	.Description = "Added By"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.MaxLength = 20
	End With
	mySchema.Add(myAddedBy)

	' Added On
	Dim myAddedOn As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
	With myAddedOn
	.Name = "AddedOn"
	.ColumnName = "ADDDATE"
	.Type = GetType(System.DateTime)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Added On"
	.Description = "Added On"
	.IsValueType = True
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	' Now is read when this line runs, so the default holds the local time the schema was built;
	' CreateNew sets AddedOn to the time each entry is created.
	.DefaultValue = System.DateTime.Now
	End With
	mySchema.Add(myAddedOn)

	' Modified By
	Dim myChangedBy As CALNENIX.API.Core.StringValuePropertyInfo = New CALNENIX.API.Core.StringValuePropertyInfo
	With myChangedBy
	.Name = "ChangedBy"
	.ColumnName = "MODOPER"
	.Type = GetType(System.String)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Modified By"
	.Description = "Modified By"
	.IsValueType = True
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.MaxLength = 20
	End With
	mySchema.Add(myChangedBy)

	' Modified On
	Dim myChangedOn As CALNENIX.API.Core.DateValuePropertyInfo = New CALNENIX.API.Core.DateValuePropertyInfo
	With myChangedOn
	.Name = "ChangedOn"
	' Has no default, unlike AddedOn, so it stays unset until a value is given.
	.ColumnName = "MODDATE"
	.Type = GetType(System.DateTime)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Modified On"
	.Description = "Modified On"
	.IsValueType = True
	.IsRequired = False
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	End With
	mySchema.Add(myChangedOn)

	' Concurrency Id
	Dim myConcurrencyId As CALNENIX.API.Core.LongValuePropertyInfo = New CALNENIX.API.Core.LongValuePropertyInfo
	With myConcurrencyId
	.Name = "ConcurrencyId"
	.ColumnName = "CONCURRENCY_ID"
	.Type = GetType(System.Int64)
	.PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Standard
	.Caption = "Concurrency Id"
	.Description = "Concurrency Id"
	.IsValueType = True
	' Required, and starts at 0 by default.
	.IsRequired = True
	.Unicode = False
	.KeyPosition = 0
	.AccessModifier = Enumerations.AccessModifiers.ReadStrict
	.DefaultValue = 0
	.MinValue = 0
	.MaxValue = 999999999999
	End With
	mySchema.Add(myConcurrencyId)

	'Add this Schema to the Schemas Collection of the Global Schema
	'Object so that we can provide human translation when necessary
	Schemas.Add(mySchema)

End Sub

''' <summary>
''' Static method that returns an instance of the internal Type Descriptor class for
'''	the base collection.  This method will call into the corresponding interface class,
'''	which calls into the concrete class.  The concrete class is used to control
'''	the return of the custom type descriptor class, if needed.  The call into the concrete
'''	class done in this manner ensures that the virtual GetProperties call in the base class
'''	will be invoked on the subsequent call of TypeDescriptor.GetProperties().
''' </summary>
''' <returns></returns>
''' <remarks></remarks>
Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

	'Retrieve the type of the concrete object
	Dim myType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedCustomerUpdateCommunicationAdd))

	'Get the method info object for this static method
	Dim myMethodInfo As MethodInfo = myType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)

	'Invoke the Interface's implementation of this method not the classes.
	'If the method cannot be found, simply return the
	'Default Type's property descriptor values.
	If myMethodInfo Is Nothing Then
		' When the item type has no public static PropertyDescriptors, even through inheritance,
		' the plain descriptors of that type are used.
		Return System.ComponentModel.TypeDescriptor.GetProperties(myType)
	Else
		' The found method takes no arguments and is static, so it is invoked with no target and
		' no parameters.
		Return CType(myMethodInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
	End If

End Function

End Class
End Namespace
