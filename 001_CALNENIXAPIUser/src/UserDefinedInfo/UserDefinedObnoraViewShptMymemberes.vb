' Holds a list of rows read from a database view, each exposed as an
' IUserDefinedObnoraViewShptMymembers item. InitializeClass resolves the list and item types from
' their interfaces through App.GetAPITypeForInterface. InitializeSchema then builds the column map
' and names the schema after the list interface that InitializeClass stored. Fill narrows the base
' filter to a customer and user id before loading. The indexer, Add, AddNew, CreateNew and Remove
' wrap the untyped base members with typed casts, and PropertyDescriptors gives the item type's
' descriptors without needing an instance.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewShptMymemberes
	Inherits BusinessObjectCollection
	Implements IUserDefinedObnoraViewShptMymemberes

	Public Sub New()
		MyBase.New()
	End Sub
	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub
	Public Sub New(ByVal Name As String, ByVal ParentObject As ibusinessobject)
		MyBase.New(Name, ParentObject)
	End Sub
	Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub
	Protected Overrides Sub InitializeClass()
		' A default name is set only when none was given, so a name that is already set is kept.
		If Me.Name.Length = 0 Then Me.Name = "UserDefinedObnoraViewShptMymemberes"
		CALNENIXNamespace = NamespaceEnum.UserDefinedInfo
		_ListInterface = GetType(IUserDefinedObnoraViewShptMymemberes)
		' The types are looked up from their interfaces at runtime rather than named here.
		' InitializeSchema reads _ListInterface.FullName, so these assignments must have run
		' before it.
		_ListType = App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedObnoraViewShptMymembers)
		_ItemType = App.GetAPITypeForInterface(_ItemInterface)
	End Sub

	Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewShptMymembers Implements IUserDefinedObnoraViewShptMymemberes.Item
		Get
			' Out-of-range indexes return Nothing instead of throwing: with three items, both 3
			' and -1 give Nothing.
			If nIndex >= 0 And nIndex < Items.Count Then
				Return DirectCast(MyBase.Item(nIndex), IUserDefinedObnoraViewShptMymembers)
			Else
				Return Nothing
			End If
		End Get
	End Property

	Public Overridable Overloads Sub Fill(ByVal CustomerId As String,ByVal MilerelUserId As String) Implements IUserDefinedObnoraViewShptMymemberes.Fill
		' Reset comes first so that criteria from an earlier Fill are not combined with the new
		' ones; the parameterless Fill then loads using the filter as rebuilt here.
		Filter.Reset()
		Filter.Add("CustomerId", CustomerId)
		Filter.Add("MilerelUserId", MilerelUserId)
		Fill()
	End Sub

	Public Overridable Shadows Function Add(ByVal Item As IUserDefinedObnoraViewShptMymembers) As Integer Implements IUserDefinedObnoraViewShptMymemberes.Add
		MyBase.Add(Item)
		' The returned index assumes the base Add appends at the end: with two items already held,
		' the new item lands at index 2, which is Count-1 after the add.
		Return Me.Count-1
	End Function

	Public Overridable Shadows Function AddNew() As IUserDefinedObnoraViewShptMymembers Implements IUserDefinedObnoraViewShptMymemberes.AddNew
		' Creates the item, appends it, then reads it back through the typed indexer, so the
		' caller gets the same object now stored at the end of the list.
		Return Me(Add(Me.CreateNew))
	End Function

	Public Shadows Function CreateNew() As IUserDefinedObnoraViewShptMymembers Implements IUserDefinedObnoraViewShptMymemberes.CreateNew
		' DirectCast throws InvalidCastException if the base creates an object that does not
		' implement the item interface.
		Return DirectCast(MyBase.BaseCreateNew, IUserDefinedObnoraViewShptMymembers)
	End Function

	Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewShptMymembers) Implements IUserDefinedObnoraViewShptMymemberes.Remove
		MyBase.Remove(Item)
	End Sub
	''' <summary>
	''' Maps each item property to a column of a database view, identified by TableName and DbView.
	''' Each block below registers one string column with its property name, view column, length
	''' limit, required flag and key position.
	''' </summary>
	Protected Overrides Sub InitializeSchema()
		Dim oSchema As ISchema = New Schema
		Dim oPropertyInfo As StringValuePropertyInfo
		oSchema.Name = _ListInterface.FullName
		oSchema.ItemCaption = "USR_OBNORA_VW_SHPT_MyMembers"
		oSchema.TableName = "USR_OBNORA_VW_SHPT_MyMembers"
		oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.DbView

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "CustomerId"
			.ColumnName = "CUSTOMER_ID"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Customer Id"
			.Description = "Customer Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' CustomerId (1) and MilerelUserId (5) are the only columns with a nonzero
			' KeyPosition, and they are the two values Fill filters on.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 12
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "Organization"
			.ColumnName = "ORGANIZATION"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Organization"
			.Description = "Organization"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 8000
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "SiteCollection"
			.ColumnName = "SITE_COLLECTION"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Site Collection"
			.Description = "Site Collection"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 255
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "SiteUrl"
			.ColumnName = "SITE_URL"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Site Url"
			.Description = "Site Url"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 24
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "MilerelUserId"
			.ColumnName = "MILEREL_USER_ID"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Milerel User Id"
			.Description = "Milerel User Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 5
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 20
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "UserName"
			.ColumnName = "USER_NAME"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "User Name"
			.Description = "User Name"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 80
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "NetworkUserId"
			.ColumnName = "NETWORK_USER_ID"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Network User Id"
			.Description = "Network User Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 8000
		End With
		oSchema.Add(oPropertyInfo)

		oPropertyInfo = New StringValuePropertyInfo
		With oPropertyInfo
			.Name = "Subsidiary"
			.ColumnName = "SUBSIDIARY"
			.Type = GetType(String)
			.PropertyType = PropertyTypeEnum.Standard
			.Caption = "Subsidiary"
			.Description = "Subsidiary"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.Internal
			.MaxLength = 8000
		End With
		oSchema.Add(oPropertyInfo)

		' The schema is added to Schemas only after all eight columns have been added to it.
		Schemas.Add(oSchema)
	End Sub
	''' <summary>
	''' Because it is Shared, callers can get item descriptors without an instance. It looks for a
	''' public static PropertyDescriptors method on the item type, including inherited ones through
	''' FlattenHierarchy, and falls back to TypeDescriptor.GetProperties on that type when none is
	''' found.
	''' </summary>
	Public Shared Shadows Function PropertyDescriptors() As PropertyDescriptorCollection
		Dim oType As Type
		Dim oMethod As Reflection.MethodInfo
		oType = App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewShptMymembers))
		oMethod = oType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.FlattenHierarchy Or System.Reflection.BindingFlags.Public)
		If oMethod Is Nothing Then
			Return TypeDescriptor.GetProperties(oType)
		Else
			' The target is Nothing because the method found is static, and passing no arguments
			' means that method must take none.
			Return DirectCast(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
		End If
	End Function
End Class
End Namespace
