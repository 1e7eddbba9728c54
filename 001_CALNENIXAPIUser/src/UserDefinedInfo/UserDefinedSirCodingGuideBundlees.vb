' Holds a list of SIR coding guide bundle records and defines the schema that maps their
' properties to columns of the USR_SIR_CODING_GUIDE_BUNDLES table. InitializeClass names the
' collection and resolves its list and item types from their interfaces through
' App.GetAPITypeForInterface. InitializeSchema registers one schema with eight property entries,
' each tying a property name to a column, type, length and required flag, and it reads
' _ListInterface, so it depends on InitializeClass having run first. New items pass through
' CreateNew, which stamps AddedOn, and then through Add; AddNew chains the two and reads the item
' back by index. PropertyDescriptors gives callers the item type's descriptors without needing an
' instance.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports System.ComponentModel

Namespace UserDefinedInfo

	''' <summary>
	''' A collection of The class that represents the USR_SIR_CODING_GUIDE_BUNDLES table.
	''' </summary>
	<Serializable()> _
	Public Class UserDefinedSirCodingGuideBundlees
		Inherits BusinessObjectCollection
		Implements IUserDefinedSirCodingGuideBundlees

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal OrgId As String, _
			ByVal OrgUnitId As String)
			MyBase.New(OrgId, OrgUnitId)
		End Sub

		Public Sub New(ByVal Name As String, _
			ByVal ParentObject As IBusinessObject)
			MyBase.New(Name, ParentObject)
		End Sub

		'Deserialization constructor
		Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
			MyBase.New(info, context)

		End Sub

		Protected Overrides Sub InitializeClass()
			' A default name is filled in only when none is set, so any name already assigned is
			' kept.
			If Me.Name.Length = 0 Then Me.Name = "UserDefinedSirCodingGuideBundlees"
			Me.CALNENIXNamespace = Enumerations.NamespaceEnum.User
			' _ListInterface is also read by InitializeSchema to name the schema, so it must be
			' assigned before that method runs.
			_ListInterface = GetType(IUserDefinedSirCodingGuideBundlees)
			' The concrete list and item types are looked up from their interfaces rather than
			' named directly, which lets App decide which class stands behind each interface.
			_ListType = App.GetAPITypeForInterface(_ListInterface)
			_ItemInterface = GetType(IUserDefinedSirCodingGuideBundles)
			_ItemType = App.GetAPITypeForInterface(_ItemInterface)

		End Sub

#End Region

#Region "Properties"

		Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSirCodingGuideBundles Implements IUserDefinedSirCodingGuideBundlees.Item
			Get
				' Out-of-range indexes return Nothing instead of throwing: with three items, -1
				' and 3 both give Nothing, while 0 to 2 return the item.
				If nIndex >= 0 And nIndex < Me.Items.Count Then
					Return CType(MyBase.Item(nIndex), IUserDefinedSirCodingGuideBundles)
				Else
					Return Nothing
				End If
			End Get
		End Property

		Public Overloads Overridable Function Add(ByVal Item As IUserDefinedSirCodingGuideBundles) As Integer Implements IUserDefinedSirCodingGuideBundlees.Add
			MyBase.Add(Item)
			' Returns the new item's index as Count - 1: adding to a list of two leaves Count at 3
			' and returns 2. This matches the item only when the base Add appends at the end.
			Return Me.Count - 1
		End Function

		Public Overloads Overridable Function AddNew() As IUserDefinedSirCodingGuideBundles Implements IUserDefinedSirCodingGuideBundlees.AddNew
			' Order matters here: CreateNew builds and stamps the item, Add stores it and returns
			' its index, and Item reads it back from the collection by that index.
			Return Me.Item(Me.Add(Me.CreateNew))
		End Function

		Public Overloads Function CreateNew() As IUserDefinedSirCodingGuideBundles Implements IUserDefinedSirCodingGuideBundlees.CreateNew
			' The new item is not yet in the collection; callers must pass it to Add, as AddNew
			' does.
			Dim oItem As IUserDefinedSirCodingGuideBundles = CType(MyBase.BaseCreateNew, IUserDefinedSirCodingGuideBundles)
			' AddedOn is set for each item at the moment it is created, whereas the schema's
			' AddedOn DefaultValue is a single time fixed when the schema is built.
			oItem.AddedOn = Date.Now
			Return oItem
		End Function

		Public Overloads Overridable Sub Remove(ByVal Item As IUserDefinedSirCodingGuideBundles) Implements IUserDefinedSirCodingGuideBundlees.Remove
			MyBase.Remove(Item)
		End Sub

#End Region

#Region "Shared Methods"
		Protected Overrides Sub InitializeSchema()
			' This is the root level collection, so we need to initialize
			' the schema itself as well as the property info collection.
			Dim oSchema As ISchema = New CALNENIX.API.Core.Schema

			oSchema.Name = _ListInterface.FullName
			oSchema.ItemCaption = "SIR Coding Guide Bundles"
			' Ties the schema to the USR_SIR_CODING_GUIDE_BUNDLES table. Each entry below maps a
			' property Name, the same text the item class passes to Getter and Setter, onto a
			' ColumnName in that table.
			oSchema.TableName = "USR_SIR_CODING_GUIDE_BUNDLES"
			oSchema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

			Dim oPropertyInfo As StringValuePropertyInfo
			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "ProductCode"
				.ColumnName = "PRODUCT_CODE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Product Code"
				.Description = "Product Code"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				' Every entry uses KeyPosition 0, and the three data columns are optional
				' non-Unicode strings allowed up to 8000 characters.
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				.MaxLength = 8000
			End With
			oSchema.Add(oPropertyInfo)

			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "ProductCodeCount"
				.ColumnName = "PRODUCT_CODE_COUNT"
				' ProductCodeCount is declared as a String column, matching the String property on
				' the item class, not a numeric one.
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Product Code Count"
				.Description = "Product Code Count"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				.MaxLength = 8000
			End With
			oSchema.Add(oPropertyInfo)

			oPropertyInfo = New StringValuePropertyInfo
			With oPropertyInfo
				.Name = "Type"
				.ColumnName = "TYPE"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Type"
				.Description = "Type"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				.MaxLength = 8000
			End With
			oSchema.Add(oPropertyInfo)

			Dim pi As StringValuePropertyInfo = New StringValuePropertyInfo
			With pi
				.Name = "AddedBy"
				' The audit names are stored as 20-character strings in ADDOPER and MODOPER; only
				' the added-side fields are marked required.
				.ColumnName = "ADDOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Added By"
				.Description = "Added By"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				.MaxLength = 20
			End With
			oSchema.Add(pi)

			Dim adpi As DateValuePropertyInfo = New DateValuePropertyInfo
			With adpi
				.Name = "AddedOn"
				.ColumnName = "ADDDATE"
				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Added On"
				.Description = "Added On"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				' Date.Now is read once here, so this default holds the time the schema was built,
				' not the time a row is added.
				.DefaultValue = Date.Now
			End With
			oSchema.Add(adpi)

			pi = New StringValuePropertyInfo
			With pi
				.Name = "ChangedBy"
				.ColumnName = "MODOPER"
				.Type = GetType(String)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Modified By"
				.Description = "Modified By"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				.MaxLength = 20
			End With
			oSchema.Add(pi)

			adpi = New DateValuePropertyInfo
			With adpi
				.Name = "ChangedOn"
				.ColumnName = "MODDATE"
				.Type = GetType(DateTime)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Modified On"
				.Description = "Modified On"
				.IsValueType = True
				.IsRequired = False
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
			End With
			oSchema.Add(adpi)

			Dim lvpi As LongValuePropertyInfo = New LongValuePropertyInfo
			With lvpi
				.Name = "ConcurrencyId"
				.ColumnName = "CONCURRENCY_ID"
				.Type = GetType(Long)
				.PropertyType = PropertyTypeEnum.DataBound
				.Caption = "Concurrency Id"
				.Description = "Concurrency Id"
				.IsValueType = True
				.IsRequired = True
				.Unicode = False
				.KeyPosition = 0
				.AccessModifier = AccessModifiers.Private
				' Values are bounded from 0 to 999999999999, the largest twelve-digit number,
				' which exceeds the Integer range and so needs a Long.
				.DefaultValue = 0
				.MinValue = 0
				.MaxValue = 999999999999
			End With
			oSchema.Add(lvpi)

			' Add the schema to the collection
			Me.Schemas.Add(oSchema)

		End Sub

		Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
			Dim oMethod As System.Reflection.MethodInfo
			' use Reflection to determine if the item type has its own
			' PropertyDescriptors function. If it does, call it.
			' If not, use the standard .NET methodology of getting
			' property descriptors.

			Dim ot As Type = App.GetAPITypeForInterface(GetType(IUserDefinedSirCodingGuideBundles))

			' FlattenHierarchy lets the lookup also find a public Shared PropertyDescriptors
			' declared on a base class of the item type.
			oMethod = ot.GetMethod("PropertyDescriptors", Reflection.BindingFlags.FlattenHierarchy _
				Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)

			If oMethod Is Nothing Then
				Return TypeDescriptor.GetProperties(ot)
			Else
				' The method is invoked with no target and no arguments, so it must be Shared and
				' parameterless for the call to succeed.
				Return CType(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
			End If

		End Function
#End Region


	End Class

End Namespace
