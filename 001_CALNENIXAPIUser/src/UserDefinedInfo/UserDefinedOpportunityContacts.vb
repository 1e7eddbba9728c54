' Defines the typed collection of opportunity contact rows stored in table
' USR_OPPORTUNITY_CONTACT, built on the core BusinessObjectCollection. InitializeClass runs first
' and sets the list and item types, then InitializeSchema uses them to describe each column, its
' limits and the four-part key. Fill puts the four key values into the shared Filter and then asks
' the base class to load the matching rows. AddNew, CreateNew, Add and Remove add and drop items
' through the base collection, and each new item gets its AddedOn time when it is created.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedOpportunityContacts
	Inherits CALNENIX.API.Core.BusinessObjectCollection
	Implements IUserDefinedOpportunityContacts

#Region " Constructors "

	''' <summary>
	''' Runs the base constructor with no arguments, so the base class controls when InitializeClass
	''' and InitializeSchema run.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Passes the organization and unit ids to the base class, which keeps them for the collection.
	''' </summary>
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	''' <summary>
	''' Used when the collection belongs to a parent object. A Name given here is kept, because
	''' InitializeClass sets the default name only when Name is empty.
	''' </summary>
	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	''' <summary>
	''' Needed for the Serializable attribute: it rebuilds a collection from serialized data, and
	''' the base class restores the state.
	''' </summary>
	Public Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
	End Sub

#End Region

	''' <summary>
	''' Must run before InitializeSchema, because the schema name is read from _ListInterface, which
	''' is set here.
	''' </summary>
	Protected Overrides Sub InitializeClass()

		' Keeps a name set by a constructor and falls back to the class name only when Name is
		' empty.
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedOpportunityContacts"
		Me.CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User_UserDefinedInfo
		Me._ListInterface = GetType(IUserDefinedOpportunityContacts)
		' The concrete list and item types are looked up from their interfaces at run time through
		' Global.App, not fixed in this class.
		Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
		Me._ItemInterface = GetType(IUserDefinedOpportunityContact)
		Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)


	End Sub

#Region " Indexer "

	''' <summary>
	''' Wraps the base indexer and casts each stored item to the item interface.
	''' </summary>
	Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedOpportunityContact Implements IUserDefinedOpportunityContacts.Item
		Get
			' Both sides are always checked, because And does not short-circuit. For example, with
			' 3 items, indexes 0 to 2 return a row, while 3 or -1 return Nothing.
			If nIndex >= 0 And nIndex < Items.Count Then
				Return CType(MyBase.Item(nIndex), IUserDefinedOpportunityContact)
			Else
				' An out-of-range index returns Nothing instead of raising an error, so callers
				' must check for Nothing.
				Return Nothing
			End If
		End Get
	End Property

#End Region

#Region " Fill "

	''' <summary>
	''' Loads the rows that match all four key parts. Because ContactId is part of the key, this
	''' usually selects one contact or none.
	''' </summary>
	Public Overridable Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal OpportunityId As Long, ByVal ContactId As Long) Implements IUserDefinedOpportunityContacts.Fill
		' Clears any earlier filter conditions so that they do not combine with the new key
		' values.
		Filter.Reset()
		Filter.Add("MasterCustomerId", MasterCustomerId)
		Filter.Add("SubcustomerId", SubcustomerId)
		Filter.Add("OpportunityId", OpportunityId)
		Filter.Add("ContactId", ContactId)
		' Calls the base Fill with no arguments, which reads the Filter set up above.
		Fill()
	End Sub

#End Region

#Region " Add/Delete "

	''' <summary>
	''' Returns the new item's index as Count - 1, which assumes the base Add puts the item at the
	''' end. For example, adding to a list of 2 returns 2.
	''' </summary>
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedOpportunityContact) As Integer Implements IUserDefinedOpportunityContacts.Add
		MyBase.Add(Item)
		Return Count - 1
	End Function

	''' <summary>
	''' Creates an item, adds it, then reads it back through the indexer at the index Add returned.
	''' The caller gets the item as it is stored in the list.
	''' </summary>
	Public Overridable Overloads Function AddNew() As IUserDefinedOpportunityContact Implements IUserDefinedOpportunityContacts.AddNew
		Return Item(Add(CreateNew))
	End Function

#Region " CreateNew "

	''' <summary>
	''' Builds the item through the base factory, which uses the item type set in InitializeClass.
	''' It then stamps the current time, so AddedOn records when this row was created.
	''' </summary>
	Public Function CreateNew() As IUserDefinedOpportunityContact Implements IUserDefinedOpportunityContacts.CreateNew
		Dim oItem As IUserDefinedOpportunityContact = CType(MyBase.BaseCreateNew(), IUserDefinedOpportunityContact)
		oItem.AddedOn = DateTime.Now
		Return oItem
	End Function

#End Region

	''' <summary>
	''' Hands the removal to the base collection, which decides how a removed item is tracked.
	''' </summary>
	Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedOpportunityContact) Implements IUserDefinedOpportunityContacts.Remove
		MyBase.Remove(Item)
	End Sub

#End Region

	''' <summary>
	''' Describes every column once for the collection. Key columns carry KeyPosition 1 to 4, and
	''' all other columns carry 0.
	''' </summary>
	Protected Overrides Sub InitializeSchema()
		'******************************************************
		' Schema
		'******************************************************
		Dim oSchema As ISchema
		oSchema = New Schema()
		' Names the schema after the list interface's full type name, so _ListInterface must
		' already be set.
		oSchema.Name = Me._ListInterface.FullName
		oSchema.ItemCaption = "Opportunity Contact"
		oSchema.TableName = "USR_OPPORTUNITY_CONTACT"
		oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

		Dim oMasterCustomerId As StringValuePropertyInfo
		oMasterCustomerId = New StringValuePropertyInfo()
		With oMasterCustomerId
			.Name = "MasterCustomerId"
			.ColumnName = "MASTER_CUSTOMER_ID"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Master Customer Id"
			.Description = "Master Customer Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' MasterCustomerId is the first key part, and its 12-character limit matches
			' ContactMcid below.
			.KeyPosition = 1
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.MaxLength = 12
		End With
		oSchema.Add(oMasterCustomerId)

		Dim oSubcustomerId As IntegerValuePropertyInfo
		oSubcustomerId = New IntegerValuePropertyInfo()
		With oSubcustomerId
			.Name = "SubcustomerId"
			.ColumnName = "SUB_CUSTOMER_ID"
			.Type = GetType(Integer)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Sub Customer Id"
			.Description = "Sub Customer Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 2
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' SubcustomerId is the second key part, defaults to 0 and must stay between 0 and 999.
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999
		End With
		oSchema.Add(oSubcustomerId)

		Dim oOpportunityId As LongValuePropertyInfo
		oOpportunityId = New LongValuePropertyInfo()
		With oOpportunityId
			.Name = "OpportunityId"
			.ColumnName = "OPPORTUNITY_ID"
			.Type = GetType(Long)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Opportunity Id"
			.Description = "Opportunity Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 3
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.DefaultValue = 0
			.MinValue = 0L
			' The limit of 999999999999 allows ids of up to 12 digits. The same limit applies to
			' ContactId and ConcurrencyId.
			.MaxValue = 999999999999L
		End With
		oSchema.Add(oOpportunityId)

		Dim oContactId As LongValuePropertyInfo
		oContactId = New LongValuePropertyInfo()
		With oContactId
			.Name = "ContactId"
			.ColumnName = "CONTACT_ID"
			.Type = GetType(Long)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact Id"
			.Description = "Contact Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 4
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' ContactId is both the last key part and auto-numbered, so a new row can leave it at
			' its default of 0.
			.IsAutoNumbered = True
			.DefaultValue = 0
			.MinValue = 0L
			.MaxValue = 999999999999L
		End With
		oSchema.Add(oContactId)

		Dim oContactName As StringValuePropertyInfo
		oContactName = New StringValuePropertyInfo()
		With oContactName
			.Name = "ContactName"
			.ColumnName = "CONTACT_NAME"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact Name"
			.Description = "Contact Name"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' ContactName is required but not part of the key, and it allows up to 8000
			' characters.
			.MaxLength = 8000
		End With
		oSchema.Add(oContactName)

		Dim oContactPhone As StringValuePropertyInfo
		oContactPhone = New StringValuePropertyInfo()
		With oContactPhone
			.Name = "ContactPhone"
			.ColumnName = "CONTACT_PHONE"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact Phone"
			.Description = "Contact Phone"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.MaxLength = 25
		End With
		oSchema.Add(oContactPhone)

		Dim oContactEmail As StringValuePropertyInfo
		oContactEmail = New StringValuePropertyInfo()
		With oContactEmail
			.Name = "ContactEmail"
			.ColumnName = "CONTACT_EMAIL"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact Email"
			.Description = "Contact Email"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.MaxLength = 100
		End With
		oSchema.Add(oContactEmail)

		Dim oContactAddress As StringValuePropertyInfo
		oContactAddress = New StringValuePropertyInfo()
		With oContactAddress
			.Name = "ContactAddress"
			.ColumnName = "CONTACT_ADDRESS"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact Address"
			.Description = "Contact Address"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.MaxLength = 400
		End With
		oSchema.Add(oContactAddress)

		Dim oPrimaryContact As BooleanValuePropertyInfo
		oPrimaryContact = New BooleanValuePropertyInfo()
		With oPrimaryContact
			.Name = "PrimaryContact"
			.ColumnName = "PRIMARY_CONTACT"
			.Type = GetType(Boolean)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Primary Contact?"
			.Description = "Primary Contact?"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' PrimaryContact defaults to False. The schema sets no rule that only one contact per
			' opportunity can be primary.
			.DefaultValue = False
		End With
		oSchema.Add(oPrimaryContact)

		Dim oAddedBy As StringValuePropertyInfo
		oAddedBy = New StringValuePropertyInfo()
		With oAddedBy
			.Name = "AddedBy"
			.ColumnName = "ADDOPER"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			' AddedBy is required, yet CreateNew does not fill it in, so it must be set before a
			' new row meets the required check.
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.MaxLength = 20
		End With
		oSchema.Add(oAddedBy)

		Dim oAddedOn As DateValuePropertyInfo
		oAddedOn = New DateValuePropertyInfo()
		With oAddedOn
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType(DateTime)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
			' each row's own creation time.
			.DefaultValue = DateTime.Now
		End With
		oSchema.Add(oAddedOn)

		Dim oChangedBy As StringValuePropertyInfo
		oChangedBy = New StringValuePropertyInfo()
		With oChangedBy
			.Name = "ChangedBy"
			.ColumnName = "MODOPER"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Modified By"
			.Description = "Modified By"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.MaxLength = 20
		End With
		oSchema.Add(oChangedBy)

		Dim oChangedOn As DateValuePropertyInfo
		oChangedOn = New DateValuePropertyInfo()
		With oChangedOn
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType(DateTime)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			' ChangedOn has no default value here, unlike AddedOn.
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
		End With
		oSchema.Add(oChangedOn)

		Dim oConcurrencyId As LongValuePropertyInfo
		oConcurrencyId = New LongValuePropertyInfo()
		With oConcurrencyId
			.Name = "ConcurrencyId"
			.ColumnName = "CONCURRENCY_ID"
			.Type = GetType(Long)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Concurrency Id"
			.Description = "Concurrency Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' ConcurrencyId is required and starts at 0, with the same range as the other long
			' ids.
			.DefaultValue = 0
			.MinValue = 0L
			.MaxValue = 999999999999L
		End With
		oSchema.Add(oConcurrencyId)

		Dim oBuyingRole As CodePropertyInfo
		oBuyingRole = New CodePropertyInfo()
		With oBuyingRole
			.Name = "BuyingRole"
			.ColumnName = "BUYING_ROLE"
			.Type = GetType(AppCode)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.CodeProperty
			.Caption = "Role"
			.Description = "Role"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' BuyingRole is a code property rather than a plain value. It carries the Subsystem
			' USR and Type BUYING ROLE parameters, which are given to the code property.
			.Parameters.Add(New CodeParameter("Subsystem", "USR", False))
			.Parameters.Add(New CodeParameter("Type", "BUYING ROLE", False))
		End With
		oSchema.Add(oBuyingRole)

		Dim oContactMcid As StringValuePropertyInfo
		oContactMcid = New StringValuePropertyInfo()
		With oContactMcid
			.Name = "ContactMcid"
			.ColumnName = "CONTACT_MCID"
			.Type = GetType(String)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact McId"
			.Description = "Contact McId"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			' ContactMcid and ContactScid use the same limits as MasterCustomerId and
			' SubcustomerId: 12 characters, and 0 to 999.
			.MaxLength = 12
		End With
		oSchema.Add(oContactMcid)

		Dim oContactScid As IntegerValuePropertyInfo
		oContactScid = New IntegerValuePropertyInfo()
		With oContactScid
			.Name = "ContactScid"
			.ColumnName = "CONTACT_SCID"
			.Type = GetType(Integer)
			.PropertyType = Global.CALNENIX.Enumerations.PropertyTypeEnum.ValueProperty
			.Caption = "Contact Scid"
			.Description = "Contact Scid"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = Global.CALNENIX.Enumerations.AccessModifiers.Public
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999
		End With
		oSchema.Add(oContactScid)

		' The schema is registered only after every column has been added to it.
		Schemas.Add(oSchema)

	End Sub

#Region " Shared "
	''' <summary>
	''' Gives binding code the item's property descriptors without needing an instance of the
	''' collection.
	''' </summary>
	Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection

		Dim itemType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedOpportunityContact))
		' Looks for a public static PropertyDescriptors method on the resolved item type.
		' FlattenHierarchy also finds one declared on a base class.
		Dim mi As System.Reflection.MethodInfo = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
		If mi Is Nothing Then
			' If the item type has no such method, the descriptors come from the standard
			' TypeDescriptor reflection over the item type.
			Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
		Else
			' Calls the static method with no target and no arguments, and casts its result to the
			' descriptor collection.
			Return CType(mi.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
		End If

	End Function
#End Region

End Class

End Namespace
