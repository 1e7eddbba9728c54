' Defines a list class and an item class for records kept in the USR_SIR_WEEKS_OUT table, each
' holding weeks-out values, product and subsystem text, and audit columns. The list's
' InitializeClass resolves the list and item types from their interfaces, and InitializeSchema
' then maps every property name to a column, with its type, range and required flag. New items
' come from the base factory through CreateNew, which stamps AddedOn; AddNew then appends them and
' hands them back through the indexer. The item class reads and writes each value by name through
' the base Getter and Setter, so those names must match the schema's Name entries exactly.
Option Strict On
Option Explicit On 

Imports CALNENIX
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Enumerations
Imports System
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace UserDefinedInfo

	''' <summary>
	''' <para>The List class for type [UserDefinedSirWeeksOuts].</para>
	''' </summary>
	''' <remarks>
	''' You access the members of this class through the standard
	''' list interface. Visual Basic gives you very convenient syntax
	''' for accessing the List this way:
	''' 	<code>
	''' 		lUserDefinedSirWeeksOut = myUserDefinedSirWeeksOutList(n)
	''' 	</code>
	''' </remarks>
	<Serializable> _
	Public Class UserDefinedSirWeeksOuts
		Inherits API.Core.BusinessObjectCollection
		Implements IUserDefinedSirWeeksOuts

		#Region "Create"

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, ByVal ParentObject As API.Core.IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		#End Region

		#Region "Serialization"

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

		Protected Overrides Sub InitializeClass()
			' A name already set, such as the one passed to the Name and ParentObject constructor,
			' is kept; the class name is used only when Name is empty.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedSirWeeksOuts"
			CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
			_ListInterface = GetType(IUserDefinedSirWeeksOuts)
			' The concrete list and item types come from the application's interface-to-type
			' lookup, so the classes the base instantiates are whatever that lookup returns for
			' these interfaces.
			_ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirWeeksOut)
			_ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)
		End Sub

		Default Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirWeeksOut Implements IUserDefinedSirWeeksOuts.Item
			Get
				' An index outside 0 to Count - 1 returns Nothing rather than throwing; with three
				' items, both 3 and -1 yield Nothing, so callers must check the result.
				If nIndex >= 0 And nIndex < MyBase.Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedSirWeeksOut)
				Else
					Return Nothing
				End If
			End Get
		End Property

		Public Overridable Function Add(ByVal Item As IUserDefinedSirWeeksOut) As Integer Implements IUserDefinedSirWeeksOuts.Add
			MyBase.Add(CType(Item, IBusinessObject))
			' The returned index is the last position, so it is the new item's index when the base
			' Add appends; after adding to a list of two items, it returns 2.
			Return Me.Count - 1
		End Function

		Public Overridable Function AddNew() As IUserDefinedSirWeeksOut Implements IUserDefinedSirWeeksOuts.AddNew
			' CreateNew builds the item, Add appends it and returns its index, and the default
			' indexer reads that same item back, so the caller gets the reference now held in the
			' list.
			Return Me(Me.Add(CreateNew()))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedSirWeeksOut Implements IUserDefinedSirWeeksOuts.CreateNew
			Dim newItem As IUserDefinedSirWeeksOut = CType(MyBase.BaseCreateNew(), IUserDefinedSirWeeksOut)
			' Each item gets its own creation time here, whereas the schema's AddedOn default is a
			' single time captured when the schema was built.
			newItem.AddedOn = System.DateTime.Now
			Return newItem
		End Function

		Public Overridable Sub Remove(ByVal Item As IUserDefinedSirWeeksOut) Implements IUserDefinedSirWeeksOuts.Remove
			' The cast selects the base Remove that takes an IBusinessObject, so the item is
			' matched by the base collection's own rules.
			MyBase.Remove(CType(Item, API.Core.IBusinessObject))
		End Sub

		Protected Overrides Sub InitializeSchema()
			Dim s As API.Core.StringValuePropertyInfo
			Dim d As API.Core.DateValuePropertyInfo
			Dim l As API.Core.LongValuePropertyInfo
			' The schema name is the list interface's full name, so _ListInterface must already be
			' set by InitializeClass; if it were still Nothing, FullName would throw a
			' NullReferenceException.
			Dim schema As API.Core.ISchema = New API.Core.Schema
			schema.Name = _ListInterface.FullName
			schema.ItemCaption = "SIR Weeks Out Join"
			schema.TableName =  "USR_SIR_WEEKS_OUT"
			schema.DatabaseObjectType = API.Core.DatabaseObjectTypeEnum.Table

			Dim staWeeksOutDisplay As API.Core.StringValuePropertyInfo
			Dim staParentProduct As API.Core.StringValuePropertyInfo
			Dim staProductCode As API.Core.StringValuePropertyInfo
			Dim staSubsystem As API.Core.StringValuePropertyInfo

			' WeeksOut is an optional integer limited to the range -999999999 to 999999999;
			' WeeksOutMaximum below uses the same bounds.
			Dim inWeeksOut As API.Core.IntegerValuePropertyInfo = New API.Core.IntegerValuePropertyInfo
			With inWeeksOut
				.Name = "WeeksOut"
				.ColumnName = "WEEKS_OUT"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Weeks Out"
				.Description = "Weeks Out"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			schema.Add(inWeeksOut)
			' The four text columns that follow, WeeksOutDisplay, ParentProduct, ProductCode and
			' Subsystem, are optional, non-Unicode, and capped at 8000 characters.
			staWeeksOutDisplay = New API.Core.StringValuePropertyInfo
			With staWeeksOutDisplay
				.Name = "WeeksOutDisplay"
				.ColumnName = "WEEKS_OUT_DISPLAY"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Weeks Out Display"
				.Description = "Weeks Out Display"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MaxLength = 8000
			End With
			schema.Add(staWeeksOutDisplay)
			staParentProduct = New API.Core.StringValuePropertyInfo
			With staParentProduct
				.Name = "ParentProduct"
				.ColumnName = "PARENT_PRODUCT"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Parent Product"
				.Description = "Parent Product"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MaxLength = 8000
			End With
			schema.Add(staParentProduct)
			staProductCode = New API.Core.StringValuePropertyInfo
			With staProductCode
				.Name = "ProductCode"
				.ColumnName = "PRODUCT_CODE"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Product Code"
				.Description = "Product Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MaxLength = 8000
			End With
			schema.Add(staProductCode)
			staSubsystem = New API.Core.StringValuePropertyInfo
			With staSubsystem
				.Name = "Subsystem"
				.ColumnName = "SUBSYSTEM"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Subsystem"
				.Description = "Subsystem"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MaxLength = 8000
			End With
			schema.Add(staSubsystem)
			' The variables s, d and l are reused for each audit column; every instance is new and
			' is added before the variable is reassigned, so earlier entries are not overwritten.
			s = New API.Core.StringValuePropertyInfo
			With s
				.Name = "AddedBy"
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				' AddedBy, AddedOn and ConcurrencyId are the only columns marked required; the
				' changed-by and changed-on pair stays optional.
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MaxLength = 20
			End With
			schema.Add(s)
			d = New API.Core.DateValuePropertyInfo
			With d
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				' DateTime.Now is evaluated once, when this method runs, so this default is a
				' fixed time; CreateNew replaces it with the actual creation time.
				.DefaultValue = System.DateTime.Now
			End With
			schema.Add(d)
			s = New API.Core.StringValuePropertyInfo
			With s
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MaxLength = 20
			End With
			schema.Add(s)
			d = New API.Core.DateValuePropertyInfo
			With d
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(Date)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
			End With
			schema.Add(d)
			' ConcurrencyId is a Long because its upper bound, 999999999999, exceeds the Integer
			' maximum of 2147483647; it defaults to 0 and may not go negative.
			l = New API.Core.LongValuePropertyInfo
			With l
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			schema.Add(l)
			' WeeksOutMaximum is registered after the audit columns, so the order of entries in
			' the schema does not follow the table's logical grouping.
			Dim inWeeksoutMaximum As API.Core.IntegerValuePropertyInfo = New API.Core.IntegerValuePropertyInfo
			With inWeeksoutMaximum
				.Name = "WeeksOutMaximum"
				.ColumnName = "WEEKS_OUT_MAXIMUM"
				.Type = GetType(Integer)
				.PropertyType = Enumerations.PropertyTypeEnum.DataProperty
				.Caption = "Weeks Out Maximum"
				.Description = "Weeks Out Maximum"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = Enumerations.AccessModifiers.ReadWriteAccess
				.MinValue = -999999999
				.MaxValue = 999999999
			End With
			schema.Add(inWeeksoutMaximum)
			' The schema is complete only once all its columns are added, and it is registered
			' with the collection's Schemas in that final state.
			Schemas.Add(schema)
		End Sub

		''' <summary>
		''' The method looks for a public static PropertyDescriptors method on the resolved item
		''' type, including inherited static members because of FlattenHierarchy. If one exists, it
		''' is invoked with no target and no arguments, so it must take no parameters. Otherwise the
		''' standard TypeDescriptor properties of that type are returned. GetMethod throws if
		''' several overloads share the name.
		''' </summary>
		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim apiType As Type = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedSirWeeksOut))
			Dim mi As System.Reflection.MethodInfo = apiType.GetMethod("PropertyDescriptors", _
										  Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
			If mi Is Nothing Then
				Return TypeDescriptor.GetProperties(apiType)
			Else
				Return CType(mi.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If
		End Function

	End Class
	''' <summary>
	''' <para>The Object class for type [UserDefinedSirWeeksOut].</para>
	''' </summary>
	''' <remarks>
	''' </remarks>
	<Serializable> _
	Public Class UserDefinedSirWeeksOut
		Inherits API.Core.BusinessObject
		Implements IUserDefinedSirWeeksOut

		#Region "Create"

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The row passed to the base is Nothing, so how the item's values start out is left to the
		''' base class.
		''' </summary>
		Public Sub New(ByVal Container As API.Core.IBusinessObjectCollection)
			MyBase.New(Container, Nothing)
		End Sub

		''' <summary>
		''' Passing an existing DataRow binds the item to data that has already been loaded, for
		''' example rows read from USR_SIR_WEEKS_OUT.
		''' </summary>
		Public Sub New(ByVal Container As API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
			MyBase.New(Container, Row)
		End Sub

		Public Sub New(ByVal Schema As API.Core.ISchema)
			MyBase.New(Schema)
		End Sub

		#End Region

		#Region "Serialization"

		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)
		End Sub

		#End Region

		#Region "Properties"

		''' <summary>
		''' Every property below reads and writes through the base Getter and Setter, using a key
		''' that must equal the schema Name; a misspelled key would not match any schema column. If
		''' Getter returns Nothing, CInt converts it to 0.
		''' </summary>
		Public Overridable Property WeeksOut As Integer Implements IUserDefinedSirWeeksOut.WeeksOut
			Get
				Return CInt(Me.Getter("WeeksOut"))
			End Get
			Set(ByVal Value As Integer)
				Me.Setter("WeeksOut", Value)
			End Set
		End Property

		Public Overridable Property WeeksOutDisplay As String Implements IUserDefinedSirWeeksOut.WeeksOutDisplay
			Get
				' If Getter returns Nothing, CStr returns Nothing rather than an empty string, so
				' callers should check before using string members.
				Return CStr(Me.Getter("WeeksOutDisplay"))
			End Get
			Set(ByVal Value As String)
				Me.Setter("WeeksOutDisplay", Value)
			End Set
		End Property

		Public Overridable Property ParentProduct As String Implements IUserDefinedSirWeeksOut.ParentProduct
			Get
				Return CStr(Me.Getter("ParentProduct"))
			End Get
			Set(ByVal Value As String)
				Me.Setter("ParentProduct", Value)
			End Set
		End Property

		Public Overridable Property ProductCode As String Implements IUserDefinedSirWeeksOut.ProductCode
			Get
				Return CStr(Me.Getter("ProductCode"))
			End Get
			Set(ByVal Value As String)
				Me.Setter("ProductCode", Value)
			End Set
		End Property

		Public Overridable Property Subsystem As String Implements IUserDefinedSirWeeksOut.Subsystem
			Get
				Return CStr(Me.Getter("Subsystem"))
			End Get
			Set(ByVal Value As String)
				Me.Setter("Subsystem", Value)
			End Set
		End Property

		Public Overridable Property AddedBy As String Implements IUserDefinedSirWeeksOut.AddedBy
			Get
				Return CStr(Me.Getter("AddedBy"))
			End Get
			Set(ByVal Value As String)
				Me.Setter("AddedBy", Value)
			End Set
		End Property

		Public Overridable Property AddedOn As Date Implements IUserDefinedSirWeeksOut.AddedOn
			Get
				' If Getter returns Nothing, CDate gives Date.MinValue; a value that is not a date
				' throws an InvalidCastException.
				Return CDate(Me.Getter("AddedOn"))
			End Get
			Set(ByVal Value As Date)
				Me.Setter("AddedOn", Value)
			End Set
		End Property

		Public Overridable Property ChangedBy As String Implements IUserDefinedSirWeeksOut.ChangedBy
			Get
				Return CStr(Me.Getter("ChangedBy"))
			End Get
			Set(ByVal Value As String)
				Me.Setter("ChangedBy", Value)
			End Set
		End Property

		Public Overridable Property ChangedOn As Date Implements IUserDefinedSirWeeksOut.ChangedOn
			Get
				' ChangedOn is optional in the schema, so an item that has never been modified can
				' hold no value; in that case this getter returns Date.MinValue rather than
				' Nothing.
				Return CDate(Me.Getter("ChangedOn"))
			End Get
			Set(ByVal Value As Date)
				Me.Setter("ChangedOn", Value)
			End Set
		End Property

		Public Overridable Property ConcurrencyId As Long Implements IUserDefinedSirWeeksOut.ConcurrencyId
			Get
				' CLng is needed because ConcurrencyId values can run up to 999999999999, which is
				' too large for an Integer.
				Return CLng(Me.Getter("ConcurrencyId"))
			End Get
			Set(ByVal Value As Long)
				Me.Setter("ConcurrencyId", Value)
			End Set
		End Property

		Public Overridable Property WeeksOutMaximum As Integer Implements IUserDefinedSirWeeksOut.WeeksOutMaximum
			Get
				' If Getter returns Nothing, CInt converts it to 0, so this property cannot tell a
				' missing maximum from a stored 0.
				Return CInt(Me.Getter("WeeksOutMaximum"))
			End Get
			Set(ByVal Value As Integer)
				Me.Setter("WeeksOutMaximum", Value)
			End Set
		End Property

		#End Region

	End Class 'UserDefinedSirWeeksOut 
	
End Namespace
