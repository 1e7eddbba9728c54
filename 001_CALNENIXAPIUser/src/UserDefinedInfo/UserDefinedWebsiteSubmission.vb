' Wraps database rows as typed business objects on top of the BusinessObject and
' BusinessObjectCollection base classes. UserDefinedWebsiteSubmissions and
' UserDefinedXtblCountyZip expose each field as a property that reads and writes the base row by a
' string name through GetString, GetInt64, GetDate, GetCode and SetValue.
' UserDefinedXtblCountyZips holds the county-zip items: InitializeClass resolves its list and item
' types from their interfaces, then InitializeSchema builds the column map for table
' USR_XTBL_COUNTY_ZIP. InitializeSchema reads _ListInterface, so InitializeClass must run first.
' Fill sets a four-part filter and loads matching rows; AddNew creates, stamps, appends and
' returns an item.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports [Global]

Namespace UserDefinedInfo
	''' <summary>
	''' Used for UserDefinedWebsiteSubmissions business objects.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedWebsiteSubmissions
		Inherits BusinessObject
		Implements IUserDefinedWebsiteSubmissions

		''' <summary>
		''' Each constructor passes its arguments straight to the matching BusinessObject
		''' constructor, so the base class sets up the schema, container and row.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub

		''' <summary>
		''' Wraps an existing DataRow that belongs to the given collection, which is how loaded rows
		''' become objects.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		''' <summary>
		''' Deserialization constructor for the Serializable attribute; the base class restores the
		''' state from info.
		''' </summary>
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		'SubmissionId field
		Public Overridable Property SubmissionId() As Long Implements IUserDefinedWebsiteSubmissions.SubmissionId
			Get
				' The string passed here is a schema property name, not a column name. Renaming a
				' schema entry without renaming it here breaks this getter and the SetValue in the
				' setter.
				Return GetInt64("SubmissionId")
			End Get
			Set(ByVal Value As Long)
				SetValue("SubmissionId", Value)
			End Set
		End Property

		'Name field
		Public Overridable Property Name() As String Implements IUserDefinedWebsiteSubmissions.Name
			Get
				Return GetString("Name")
			End Get
			Set(ByVal Value As String)
				SetValue("Name", Value)
			End Set
		End Property

		'Title field
		Public Overridable Property Title() As String Implements IUserDefinedWebsiteSubmissions.Title
			Get
				Return GetString("Title")
			End Get
			Set(ByVal Value As String)
				SetValue("Title", Value)
			End Set
		End Property

		'Organization field
		Public Overridable Property Organization() As String Implements IUserDefinedWebsiteSubmissions.Organization
			Get
				Return GetString("Organization")
			End Get
			Set(ByVal Value As String)
				SetValue("Organization", Value)
			End Set
		End Property

		'AddressLine1 field
		Public Overridable Property AddressLine1() As String Implements IUserDefinedWebsiteSubmissions.AddressLine1
			Get
				Return GetString("AddressLine1")
			End Get
			Set(ByVal Value As String)
				SetValue("AddressLine1", Value)
			End Set
		End Property

		'AddressLine2 field
		Public Overridable Property AddressLine2() As String Implements IUserDefinedWebsiteSubmissions.AddressLine2
			Get
				Return GetString("AddressLine2")
			End Get
			Set(ByVal Value As String)
				SetValue("AddressLine2", Value)
			End Set
		End Property

		'City field
		Public Overridable Property City() As String Implements IUserDefinedWebsiteSubmissions.City
			Get
				Return GetString("City")
			End Get
			Set(ByVal Value As String)
				SetValue("City", Value)
			End Set
		End Property

		'State field
		Public Overridable Property State() As String Implements IUserDefinedWebsiteSubmissions.State
			Get
				Return GetString("State")
			End Get
			Set(ByVal Value As String)
				SetValue("State", Value)
			End Set
		End Property

		'Zip field
		Public Overridable Property Zip() As String Implements IUserDefinedWebsiteSubmissions.Zip
			Get
				Return GetString("Zip")
			End Get
			Set(ByVal Value As String)
				SetValue("Zip", Value)
			End Set
		End Property

		'Phone field
		Public Overridable Property Phone() As String Implements IUserDefinedWebsiteSubmissions.Phone
			Get
				Return GetString("Phone")
			End Get
			Set(ByVal Value As String)
				SetValue("Phone", Value)
			End Set
		End Property

		'Email field
		Public Overridable Property Email() As String Implements IUserDefinedWebsiteSubmissions.Email
			Get
				Return GetString("Email")
			End Get
			Set(ByVal Value As String)
				SetValue("Email", Value)
			End Set
		End Property

		'Category field
		Public Overridable Property Category() As ICode Implements IUserDefinedWebsiteSubmissions.Category
			Get
				' Category is held as a code object, and GetCode returns it typed as ICode.
				Return GetCode("Category")
			End Get
			Set(ByVal Value As ICode)
				SetValue("Category", Value)
			End Set
		End Property

		'Getter/Setter for the Category field as a string.  
		Public Overridable Property CategoryString() As String Implements IUserDefinedWebsiteSubmissions.CategoryString
			Get
				Dim Code As ICode = GetCode("Category")
				' When no category is set, this returns an empty string rather than Nothing, so
				' callers can compare or concatenate it without a null check.
				If Code Is Nothing Then
					Return String.Empty
				Else
					Return Code.Code
				End If
			End Get
			Set(ByVal Value As String)
				' Looks up the code text in the list reached through Category and assigns the code
				' object it yields through the Category setter. The value therefore goes through
				' the same SetValue path as a direct assignment.
				Category = Category.List(Value).ToCodeObject
			End Set
		End Property

		'AddedBy field
		Public Overridable Property AddedBy() As String Implements IUserDefinedWebsiteSubmissions.AddedBy
			Get
				Return GetString("AddedBy")
			End Get
			Set(ByVal Value As String)
				SetValue("AddedBy", Value)
			End Set
		End Property

		'AddedOn field
		Public Overridable Property AddedOn() As Date Implements IUserDefinedWebsiteSubmissions.AddedOn
			Get
				' GetDate returns a Date value type, so an unset date cannot come back as Nothing.
				Return GetDate("AddedOn")
			End Get
			Set(ByVal Value As Date)
				SetValue("AddedOn", Value)
			End Set
		End Property

		'ChangedBy field
		Public Overridable Property ChangedBy() As String Implements IUserDefinedWebsiteSubmissions.ChangedBy
			Get
				Return GetString("ChangedBy")
			End Get
			Set(ByVal Value As String)
				SetValue("ChangedBy", Value)
			End Set
		End Property

		'ChangedOn field
		Public Overridable Property ChangedOn() As Date Implements IUserDefinedWebsiteSubmissions.ChangedOn
			Get
				Return GetDate("ChangedOn")
			End Get
			Set(ByVal Value As Date)
				SetValue("ChangedOn", Value)
			End Set
		End Property

		'ConcurrencyId field
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedWebsiteSubmissions.ConcurrencyId
			Get
				' ConcurrencyId is stored through the same name-keyed SetValue path as the other
				' fields; the base class decides how it is used.
				Return GetInt64("ConcurrencyId")
			End Get
			Set(ByVal Value As Long)
				SetValue("ConcurrencyId", Value)
			End Set
		End Property

		'Comments field
		Public Overridable Property Comments() As String Implements IUserDefinedWebsiteSubmissions.Comments
			Get
				Return GetString("Comments")
			End Get
			Set(ByVal Value As String)
				SetValue("Comments", Value)
			End Set
		End Property
	End Class

#Region " Strongly-Typed BusinessObjectCollection class "
	''' <summary>
	''' A collection of UserDefinedXtblCountyZip business objects.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedXtblCountyZips
		Inherits BusinessObjectCollection
		Implements IUserDefinedXtblCountyZips

		Public Sub New()
			MyBase.New()
		End Sub


		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		Protected Overrides Sub InitializeClass()

			' Only fills in a default name when none was given. A name passed to the (Name,
			' ParentObject) constructor is kept.
			If Me.Name.Length = 0 Then
				Me.Name = "UserDefinedXtblCountyZips"
			End If
			' Tags the collection with the UserDefinedInfo namespace.
			Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
			' Resolves the concrete list and item classes from their interfaces through App. Items
			' are created as _ItemType, and InitializeSchema later names the schema from
			' _ListInterface.
			_ListInterface = GetType(IUserDefinedXtblCountyZips)
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedXtblCountyZip)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)

		End Sub

		Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedXtblCountyZip Implements IUserDefinedXtblCountyZips.Item
			Get
				' An out-of-range index returns Nothing instead of throwing. With 3 items, indexes
				' 0 to 2 return items, and -1 or 3 return Nothing. The non-short-circuit And is
				' harmless because both tests are plain comparisons.
				If nIndex >= 0 And nIndex < Items.Count Then
					' The cast succeeds only for items that implement IUserDefinedXtblCountyZip,
					' as items built from _ItemType do.
					Return DirectCast(MyBase.Item(nIndex), IUserDefinedXtblCountyZip)
				Else
					Return Nothing
				End If
			End Get
		End Property

		Public Overridable Overloads Sub Fill(ByVal PostalCode As String, ByVal City As String, ByVal County As String, ByVal State As String) Implements IUserDefinedXtblCountyZips.Fill
			' Clears earlier criteria, so repeated Fill calls do not pile up filters from previous
			' searches.
			Filter.Reset()
			' The filter keys are schema property names, and together they match the four key
			' columns declared in InitializeSchema.
			Filter.Add("PostalCode", PostalCode)
			Filter.Add("City", City)
			Filter.Add("County", County)
			Filter.Add("State", State)
			' The parameterless base Fill does the actual load, using the filter just built.
			Fill()
		End Sub

		Public Overridable Function Add(ByVal Item As IUserDefinedXtblCountyZip) As Integer Implements IUserDefinedXtblCountyZips.Add
			' The returned index is Count - 1, so it is right only when the base Add appends at
			' the end. For example, adding to a 2-item collection makes Count 3, and the method
			' returns 2.
			MyBase.Add(Item)
			Return Count - 1
		End Function

		Public Overridable Function AddNew() As IUserDefinedXtblCountyZip Implements IUserDefinedXtblCountyZips.AddNew
			' Runs CreateNew, then Add, then the indexer. The object returned is the one now held
			' in the collection, already stamped with AddedOn.
			Return Me.Item(Me.Add(Me.CreateNew()))
		End Function

		Public Shadows Function CreateNew() As IUserDefinedXtblCountyZip Implements IUserDefinedXtblCountyZips.CreateNew
			' BaseCreateNew builds the item. DirectCast throws InvalidCastException if the created
			' object does not implement IUserDefinedXtblCountyZip.
			Dim NewItem As IUserDefinedXtblCountyZip = DirectCast(MyBase.BaseCreateNew(), IUserDefinedXtblCountyZip)
			' Stamps each new item with the current time. The schema's AddedOn default is a single
			' value taken when InitializeSchema ran.
			NewItem.AddedOn = DateTime.Now
			Return NewItem
		End Function

		Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedXtblCountyZip) Implements IUserDefinedXtblCountyZips.Remove
			MyBase.Remove(Item)
		End Sub


		''' <summary>
		''' Initializes the schema object that accompanies this business object and populates its properties.
		''' </summary>
		''' <remarks>
		''' This function is normally created by the code generator and populated with as many details as can be
		''' gathered from the database at generation time, though you may edit this function, if necessary, to fine-tune any 
		''' property settings or define additional properties that are not yet represented in the database.
		''' </remarks>
		Protected Overloads Overrides Sub InitializeSchema()
			' Builds a fresh schema each time the method runs. The schema takes effect only once
			' it is added to Schemas at the end.
			Dim schema As ISchema = New Schema

			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			'	Schema Definition
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			schema.Name = _ListInterface.FullName
			' Sets the display caption, the table name and the table object type that the data
			' layer uses for this collection.
			schema.ItemCaption = "X County Zip"
			schema.TableName = "USR_XTBL_COUNTY_ZIP"
			schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			'	Schema Elements : TABLE USR_XTBL_COUNTY_ZIP
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			Dim PostalCodeProperty As New StringValuePropertyInfo
			With PostalCodeProperty
				.Name = "PostalCode"
				.ColumnName = "POSTAL_CODE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Postal Code"
				.Description = "Postal Code"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				' KeyPosition values 1 to 4 on PostalCode, City, County and State form the
				' composite key in that order. A KeyPosition of 0 marks a column that is not part
				' of the key.
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.ReadWrite
				' Bounds the string length: 15 for postal code, 40 for city and 80 for county.
				.MaxLength = 15
			End With
			schema.Add(PostalCodeProperty)

			Dim CityProperty As New StringValuePropertyInfo
			With CityProperty
				.Name = "City"
				.ColumnName = "CITY"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "City"
				.Description = "City"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 2
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 40
			End With
			schema.Add(CityProperty)

			Dim CountyProperty As New StringValuePropertyInfo
			With CountyProperty
				.Name = "County"
				.ColumnName = "COUNTY"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "County"
				.Description = "County"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 3
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 80
			End With
			schema.Add(CountyProperty)

			' State is a lookup to StateCode rather than free text. The item class reads it with
			' GetCode as an ICode, and no MaxLength is set for it.
			Dim StateProperty As New CodePropertyInfo
			With StateProperty
				.Name = "State"
				.ColumnName = "STATE"
				.Type = GetType(StateCode)
				.PropertyType = PropertyTypeEnum.LookupProperty
				.Caption = "State"
				.Description = "State"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 4
				.AccessModifier = AccessModifiers.ReadWrite
			End With
			schema.Add(StateProperty)

			Dim AddedByProperty As New StringValuePropertyInfo
			With AddedByProperty
				.Name = "AddedBy"
				' The audit properties map to differently named columns: AddedBy to ADDOPER,
				' AddedOn to ADDDATE, ChangedBy to MODOPER and ChangedOn to MODDATE.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' AddedBy and AddedOn are required, while ChangedBy and ChangedOn are optional.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			schema.Add(AddedByProperty)

			Dim AddedOnProperty As New DateValuePropertyInfo
			With AddedOnProperty
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				' DateTime.Now is read once, when this schema is built, so CreateNew sets AddedOn to
				' the time each row is created.
				.DefaultValue = DateTime.Now
			End With
			schema.Add(AddedOnProperty)

			Dim ChangedByProperty As New StringValuePropertyInfo
			With ChangedByProperty
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				.MaxLength = 20
			End With
			schema.Add(ChangedByProperty)

			Dim ChangedOnProperty As New DateValuePropertyInfo
			With ChangedOnProperty
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
			End With
			schema.Add(ChangedOnProperty)

			Dim ConcurrencyIdProperty As New LongValuePropertyInfo
			With ConcurrencyIdProperty
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataProperty
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.ReadWrite
				' New rows start at 0. Values are bounded to 0 through 999999999999, which fits
				' easily in a Long.
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			schema.Add(ConcurrencyIdProperty)

			' Registers the finished schema with the collection, and the schema's property names
			' must match the strings the item properties use.
			Schemas.Add(schema)
		End Sub


		''' <summary>
		''' Returns property descriptors for the item type without needing an instance. Callers can
		''' use it to bind columns to an empty collection.
		''' </summary>
		Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
			Dim itemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedXtblCountyZip))
			' Searches for a public static PropertyDescriptors method on the item class, and
			' FlattenHierarchy also finds one declared on a base class.
			Dim method As System.Reflection.MethodInfo = itemType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
			If method Is Nothing Then
				' When no such method exists, reflection-based descriptors of the item type are
				' returned instead.
				Return System.ComponentModel.TypeDescriptor.GetProperties(itemType)
			Else
				' Invokes the static method with no target and no arguments, and casts its result
				' to a descriptor collection.
				Return DirectCast(method.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
			End If
		End Function

	End Class
#End Region

#Region " Strongly-Typed BusinessObject class "
	''' <summary>
	''' Used for UserDefinedXtblCountyZip business objects.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedXtblCountyZip
		Inherits BusinessObject
		Implements IUserDefinedXtblCountyZip

		''' <summary>
		''' Each constructor passes its arguments to the matching BusinessObject constructor, so the
		''' base class sets up the schema, container and row.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal Container As IBusinessObjectCollection)
			MyBase.New(Container)
		End Sub

		''' <summary>
		''' Used when a loaded DataRow of USR_XTBL_COUNTY_ZIP is wrapped as an item of its
		''' collection.
		''' </summary>
		Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As ISchema)
			MyBase.New(Schema)
		End Sub

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		'PostalCode field
		Public Overridable Property PostalCode() As String Implements IUserDefinedXtblCountyZip.PostalCode
			Get
				' The names passed to GetString and SetValue must equal the Name values set in
				' InitializeSchema, such as "PostalCode" for column POSTAL_CODE.
				Return GetString("PostalCode")
			End Get
			Set(ByVal Value As String)
				SetValue("PostalCode", Value)
			End Set
		End Property

		'City field
		Public Overridable Property City() As String Implements IUserDefinedXtblCountyZip.City
			Get
				Return GetString("City")
			End Get
			Set(ByVal Value As String)
				SetValue("City", Value)
			End Set
		End Property

		'County field
		Public Overridable Property County() As String Implements IUserDefinedXtblCountyZip.County
			Get
				Return GetString("County")
			End Get
			Set(ByVal Value As String)
				SetValue("County", Value)
			End Set
		End Property

		'State field
		Public Overridable Property State() As ICode Implements IUserDefinedXtblCountyZip.State
			Get
				' Returns the StateCode lookup as an ICode, matching the CodePropertyInfo entry in
				' the schema.
				Return GetCode("State")
			End Get
			Set(ByVal Value As ICode)
				SetValue("State", Value)
			End Set
		End Property

		'Getter/Setter for the State field as a string.  
		Public Overridable Property StateString() As String Implements IUserDefinedXtblCountyZip.StateString
			Get
				Dim Code As ICode = GetCode("State")
				' When no state is set, this returns an empty string rather than Nothing.
				If Code Is Nothing Then
					Return String.Empty
				Else
					Return Code.Code
				End If
			End Get
			Set(ByVal Value As String)
				' Looks up the code text in the list reached through State and assigns the code
				' object it yields through the State setter.
				State = State.List(Value).ToCodeObject
			End Set
		End Property

		'AddedBy field
		Public Overridable Property AddedBy() As String Implements IUserDefinedXtblCountyZip.AddedBy
			Get
				Return GetString("AddedBy")
			End Get
			Set(ByVal Value As String)
				SetValue("AddedBy", Value)
			End Set
		End Property

		'AddedOn field
		Public Overridable Property AddedOn() As Date Implements IUserDefinedXtblCountyZip.AddedOn
			Get
				Return GetDate("AddedOn")
			End Get
			Set(ByVal Value As Date)
				SetValue("AddedOn", Value)
			End Set
		End Property

		'ChangedBy field
		Public Overridable Property ChangedBy() As String Implements IUserDefinedXtblCountyZip.ChangedBy
			Get
				Return GetString("ChangedBy")
			End Get
			Set(ByVal Value As String)
				SetValue("ChangedBy", Value)
			End Set
		End Property

		'ChangedOn field
		Public Overridable Property ChangedOn() As Date Implements IUserDefinedXtblCountyZip.ChangedOn
			Get
				Return GetDate("ChangedOn")
			End Get
			Set(ByVal Value As Date)
				SetValue("ChangedOn", Value)
			End Set
		End Property

		'ConcurrencyId field
		Public Overridable Property ConcurrencyId() As Long Implements IUserDefinedXtblCountyZip.ConcurrencyId
			Get
				' ConcurrencyId maps to CONCURRENCY_ID, which the schema limits to 0 through
				' 999999999999 with a default of 0.
				Return GetInt64("ConcurrencyId")
			End Get
			Set(ByVal Value As Long)
				SetValue("ConcurrencyId", Value)
			End Set
		End Property

	End Class
#End Region

End Namespace
