' Wraps a table of website submission records as a typed collection built on the shared
' business-object base. InitializeClass fixes the collection's name and namespace and gets the
' concrete list and item types by looking up their interfaces through the application.
' InitializeSchema then describes each column of the table, and the schema's name is taken from
' the list interface that InitializeClass set. Callers load rows with Fill by submission id,
' create rows with AddNew or CreateNew, and read them through the bounds-checked indexer. The
' shared PropertyDescriptors function gives data binding the item type's properties.
#Region "Imports statements"
Imports System.ComponentModel
Imports System.Reflection

Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
#End Region

Namespace UserDefinedInfo

	''' <summary>
	''' Marked serializable and paired with the SerializationInfo constructor below, so instances
	''' can go through .NET serialization with the base class doing the work.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedWebsiteSubmissiones
		Inherits BusinessObjectCollection
		Implements IUserDefinedWebsiteSubmissiones

#Region "Class constructors"


		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Passes the org and org-unit ids to the base unchanged; this class adds no logic of its
		''' own here.
		''' </summary>
		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		''' <summary>
		''' Passes a name and parent object to the base, linking this collection to an owning
		''' business object.
		''' </summary>
		Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		''' <summary>
		''' Serialization constructor that rebuilds state from the serialized data through the base
		''' constructor.
		''' </summary>
		Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
			MyBase.New(info, context)
		End Sub
#End Region

#Region "InitializeClass method"
		''' <summary>
		''' Sets up the identity the base class works with. The list and item types are not named
		''' here but come from App.GetAPITypeForInterface, so the concrete classes are whatever that
		''' lookup returns for each interface.
		''' </summary>
		Protected Overrides Sub InitializeClass()
			' Only an empty name is replaced with the default, so a name that is already set is
			' kept.
			If Name.Length = 0 Then
				Name = "UserDefinedWebsiteSubmissiones"
			End If
			CALNENIXNamespace = NamespaceEnum.WEBSITE
			_ListInterface = GetType(IUserDefinedWebsiteSubmissiones)
			_ListType = Global.CALNENIX.Global.App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedWebsiteSubmissions)
			_ItemType = Global.CALNENIX.Global.App.GetAPITypeForInterface(_ItemInterface)
		End Sub
#End Region

#Region "Item collection method"
		''' <summary>
		''' Out-of-range indexes return Nothing instead of throwing. For example, with 3 items,
		''' indexes 0 to 2 return items, while 3 or -1 return Nothing, so callers must check the
		''' result.
		''' </summary>
		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedWebsiteSubmissions Implements IUserDefinedWebsiteSubmissiones.Item
			Get
				If nIndex >= 0 And nIndex < Me.Items.Count Then

					Return CType(MyBase.Item(nIndex), IUserDefinedWebsiteSubmissions)


				End If

				Return Nothing
			End Get
		End Property
#End Region

#Region "Fill methods"


		''' <summary>
		''' Loads the collection with the rows that match one submission id. The id goes into the
		''' filter as text, so 42 becomes "42", and then the base parameterless Fill runs with that
		''' filter.
		''' </summary>
		Public Overridable Overloads Sub Fill(ByVal SubmissionId As Int64) Implements IUserDefinedWebsiteSubmissiones.Fill
			' The filter is reset before the id condition is added, so this load depends only on
			' the id given here and not on conditions from an earlier call.
			Me.Filter.Reset()
			Me.Filter.Add("SubmissionId", CStr(SubmissionId))
			Me.Fill()
		End Sub



#End Region

#Region "Add method"


		''' <summary>
		''' Returns the new item's index as Count - 1, which relies on the base Add appending at the
		''' end. For example, with 2 items before the call, Count becomes 3 and the method returns
		''' 2.
		''' </summary>
		Public Overridable Overloads Function Add(ByVal Item As IUserDefinedWebsiteSubmissions) As Integer Implements IUserDefinedWebsiteSubmissiones.Add
			MyBase.Add(Item)
			Return Count - 1
		End Function

		''' <summary>
		''' Chains CreateNew, then Add, then the indexer, so the object returned is the one just
		''' appended, read back at the index Add reported.
		''' </summary>
		Public Overridable Function AddNew() As IUserDefinedWebsiteSubmissions Implements IUserDefinedWebsiteSubmissiones.AddNew
			Return Me.Item(Add(CreateNew()))
		End Function

		''' <summary>
		''' Builds a new item through the base factory and stamps AddedOn with the current local
		''' time. It does not add the item to the collection; callers wanting that use AddNew or
		''' Add.
		''' </summary>
		Public Function CreateNew() As IUserDefinedWebsiteSubmissions Implements IUserDefinedWebsiteSubmissiones.CreateNew
			Dim newItem As IUserDefinedWebsiteSubmissions = CType(MyBase.BaseCreateNew(), IUserDefinedWebsiteSubmissions)
			newItem.AddedOn = Now()
			Return newItem
		End Function

#End Region

#Region "Remove method"


		Public Overridable Overloads Sub Remove(Item As IUserDefinedWebsiteSubmissions) Implements IUserDefinedWebsiteSubmissiones.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region "Schema method"


		''' <summary>
		''' Builds one schema for the submissions table, giving each property its column name, type,
		''' caption, required flag and limits. Every column is marked READONLY. The finished schema
		''' is registered only after all columns are added.
		''' </summary>
		Protected Overrides Sub InitializeSchema()

			Dim col As IPropertyInfo
			Dim s As ISchema

			' Property collection for USR_WEBSITE_SUBMISSIONS table

			s = New Schema()
			' Uses _ListInterface, so InitializeClass must already have run; otherwise the schema
			' has no name to key on.
			s.Name = _ListInterface.FullName
			s.ItemCaption = "Website Submissions"
			s.TableName = "USR_WEBSITE_SUBMISSIONS"
			s.DatabaseObjectType = DatabaseObjectTypeEnum.TABLE

			' SubmissionId is the only key column: its KeyPosition is 1, while every other column
			' has 0. It is auto-numbered, defaults to 0 until a value is assigned, and is bounded
			' from 0 to 999999999999.
			col = New LongValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "SubmissionId"
				.ColumnName = "SUBMISSION_ID"
				.Type = GetType(Int64)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Submission Id"
				.Description = "Submission Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 1
				.AccessModifier = AccessModifiers.READONLY
				.IsAutoNumbered = True
				CType(col, LongValuePropertyInfo).DefaultValue = 0
				CType(col, LongValuePropertyInfo).MinValue = CType(0, Int64)
				CType(col, LongValuePropertyInfo).MaxValue = CType(999999999999, Int64)
			End With
			s.Add(col)

			' Name, Title, Organization, the address lines, City, State, Zip, Phone and Email all
			' follow this pattern: optional, non-Unicode, at most 8000 characters.
			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Name"
				.ColumnName = "NAME"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Name"
				.Description = "Name"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Title"
				.ColumnName = "TITLE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Title"
				.Description = "Title"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Organization"
				.ColumnName = "ORGANIZATION"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Organization"
				.Description = "Organization"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "AddressLine1"
				.ColumnName = "ADDRESS_LINE_1"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Address Line 1"
				.Description = "Address Line 1"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "AddressLine2"
				.ColumnName = "ADDRESS_LINE_2"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Address Line 2"
				.Description = "Address Line 2"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "City"
				.ColumnName = "CITY"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "City"
				.Description = "City"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "State"
				.ColumnName = "STATE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "State"
				.Description = "State"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Zip"
				.ColumnName = "ZIP"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Zip"
				.Description = "Zip"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Phone"
				.ColumnName = "PHONE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Phone"
				.Description = "Phone"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Email"
				.ColumnName = "EMAIL"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Email"
				.Description = "Email"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 8000
			End With
			s.Add(col)

			' Category is a code column rather than a plain value. Its allowed codes are described
			' by the Subsystem and Type parameters, which are USR and WEBSITE_SUBMISSIONS.
			col = New CodePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Category"
				.ColumnName = "CATEGORY"
				.Type = GetType(AppCode)
				.PropertyType = PropertyTypeEnum.CODE
				.Caption = "Category"
				.Description = "Category"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, CodePropertyInfo).Parameters.Add(New CodeParameter("Subsystem", "USR", False))
				CType(col, CodePropertyInfo).Parameters.Add(New CodeParameter("Type", "WEBSITE_SUBMISSIONS", False))
			End With
			s.Add(col)

			' Audit columns start here. AddedBy is required and stored in ADDOPER, with a
			' 20-character limit.
			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 20
			End With
			s.Add(col)

			' The Now() default below is taken once, when the schema is built, not per item;
			' CreateNew sets AddedOn separately at creation time.
			col = New DateValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, DateValuePropertyInfo).DefaultValue = Now()
			End With
			s.Add(col)

			' The modified-by and modified-on columns are optional, and ChangedOn, unlike AddedOn,
			' has no default value.
			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 20
			End With
			s.Add(col)

			col = New DateValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
			End With
			s.Add(col)

			' ConcurrencyId is required, defaults to 0 and has the same range as SubmissionId.
			col = New LongValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Int64)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, LongValuePropertyInfo).DefaultValue = 0
				CType(col, LongValuePropertyInfo).MinValue = CType(0, Int64)
				CType(col, LongValuePropertyInfo).MaxValue = CType(999999999999, Int64)
			End With
			s.Add(col)

			' Comments has a lower cap than the other text columns: at most 2000 characters.
			col = New StringValuePropertyInfo()
			With CType(col, ValuePropertyInfo)
				.Name = "Comments"
				.ColumnName = "COMMENTS"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DATAMEMBER
				.Caption = "Comments"
				.Description = "Comments"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.READONLY
				CType(col, StringValuePropertyInfo).MaxLength = 2000
			End With
			s.Add(col)

			' Adds the finished schema to the collection's schemas, which makes the column
			' definitions above take effect.
			Schemas.Add(s)

		End Sub
#End Region

#Region "PropertyDescriptors"

		''' <summary>
		''' Shared, so it can be called without a collection instance. It gets the concrete item
		''' type through the same interface lookup that InitializeClass uses.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim objectType As System.Type = Global.CALNENIX.Global.App.GetAPITypeForInterface(GetType(IUserDefinedWebsiteSubmissions))
			' Looks for a public static PropertyDescriptors method on the item type, including
			' inherited ones because of FlattenHierarchy, so the item type can supply its own
			' descriptors.
			Dim mi As MethodInfo = objectType.GetMethod("PropertyDescriptors", BindingFlags.FlattenHierarchy Or BindingFlags.Public Or BindingFlags.Static)
			If mi Is Nothing Then
				' When no such method exists, the item type's public properties as reported by
				' TypeDescriptor are used instead.
				Return TypeDescriptor.GetProperties(objectType)
			Else
				' The call passes Nothing as both target and arguments, since the method is static
				' and takes no parameters, and the result is cast to a descriptor collection.
				Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

#End Region

	End Class


End Namespace
