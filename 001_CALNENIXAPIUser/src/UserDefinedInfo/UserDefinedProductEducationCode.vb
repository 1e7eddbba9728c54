' Maps rows of the USR_PRODUCT_EDUCATION_CODE table onto a typed collection and a typed item,
' keyed by product id and CE credit type code. The collection sets its list and item interfaces in
' InitializeClass and resolves their concrete types through App. InitializeSchema then builds the
' schema that ties each property name to a column. The item class reads and writes every value
' through Getter and Setter by that same name string, so schema names and property strings must
' stay in step. AddNew runs CreateNew, then Add, then the indexer.
Option Strict On
Option Explicit On
Option Infer On

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX

Namespace UserDefinedInfo

#If MILESTONE_TECHNOLOGY_PREVIEW_MODE = False Then


#Region " User Defined Product Education Code Collection "

<Serializable()> _
Public Class UserDefinedProductEducationCodes
	Inherits BusinessObjectCollection
	Implements IUserDefinedProductEducationCodes

#Region " Constructors & Core Method Overrides "

	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
		MyBase.New(OrgId, OrgUnitId)
	End Sub

	Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
		MyBase.New(Name, ParentObject)
	End Sub

	Public Sub New( info As SerializationInfo, context As StreamingContext )
		MyBase.New( info, context )
	End Sub

	''' <summary>
	''' A caller-supplied Name is kept and the default is applied only when it is empty.
	''' InitializeSchema reads _ListInterface.FullName, so these fields must already be set by the
	''' time the schema is built.
	''' </summary>
	Protected Overrides Sub InitializeClass()
		If Name.Length = 0 Then Name = "UserDefinedProductEducationCodes"
		CALNENIXNamespace = NamespaceEnum.User_UserDefinedInfo
		_ListInterface = GetType(IUserDefinedProductEducationCodes)
		_ListType = App.GetAPITypeForInterface(_ListInterface)
		_ItemInterface = GetType(IUserDefinedProductEducationCode)
		_ItemType = App.GetAPITypeForInterface(_ItemInterface)
	End Sub

#End Region

#Region " Properties "

	''' <summary>
	''' Indexes outside 0 to Items.Count - 1, negatives included, return Nothing instead of
	''' throwing, so callers must check the result. With three items, index 3 gives Nothing.
	''' </summary>
	Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedProductEducationCode Implements IUserDefinedProductEducationCodes.Item
		Get
			If nIndex >= 0 And nIndex < Me.Items.Count Then
				Return CType(MyBase.Item(nIndex), IUserDefinedProductEducationCode)
			End If
			Return Nothing
		End Get
	End Property

#End Region

#Region " Methods "

	''' <summary>
	''' Narrows loading to one ProductId and CECreditTypeCode pair, the two schema key columns, and
	''' then calls the parameterless Fill overload. Reset runs before the two conditions are added,
	''' so conditions from an earlier call are not intended to carry over. The product id is passed
	''' to the filter as its decimal string, so 42 becomes "42".
	''' </summary>
	Public Overridable Overloads Sub Fill(ByVal ProductId As Long, ByVal CECreditTypeCode As String) Implements IUserDefinedProductEducationCodes.Fill

		Filter.Reset()
		Filter.Add("ProductId", CStr(ProductId))
		Filter.Add("CECreditTypeCode", CECreditTypeCode)
		Fill()
	End Sub

	''' <summary>
	''' Returns Count - 1 after the base Add. AddNew uses that value as the index for reading the
	''' item back through the indexer.
	''' </summary>
	Public Overridable Overloads Function Add(ByVal Item As IUserDefinedProductEducationCode) As Integer Implements IUserDefinedProductEducationCodes.Add
		MyBase.Add(CType(Item, IBusinessObject))
		Return Count - 1
	End Function

	''' <summary>
	''' If the indexer is given an index outside the current items, AddNew returns Nothing rather
	''' than the created record.
	''' </summary>
	Public Overridable Shadows Function AddNew() As IUserDefinedProductEducationCode Implements IUserDefinedProductEducationCodes.AddNew
		Return Me(Add(CreateNew()))
	End Function

	''' <summary>
	''' BaseCreateNew builds the instance, and AddedOn is stamped with the current time before the
	''' item is returned. The item is not added to the list here; AddNew or Add does that.
	''' </summary>
	Public Shadows Function CreateNew() As IUserDefinedProductEducationCode Implements IUserDefinedProductEducationCodes.CreateNew
		Dim NewItem As IUserDefinedProductEducationCode = CType(BaseCreateNew(), IUserDefinedProductEducationCode)
		NewItem.AddedOn = Date.Now
		Return NewItem
	End Function

	Public Overridable Sub Remove(ByVal Item As IUserDefinedProductEducationCode) Implements IUserDefinedProductEducationCodes.Remove
		MyBase.Remove(CType(Item, IBusinessObject))
	End Sub

	''' <summary>
	''' Builds one schema for the table and registers it with Schemas at the end. Each property's
	''' Name must match the string used by the item's Getter and Setter.
	''' </summary>
	Protected Overrides Sub InitializeSchema()
		Dim Schema As ISchema = New Schema

		Schema.Name = _ListInterface.FullName
		Schema.ItemCaption = "Product Education Code"
		Schema.TableName = "USR_PRODUCT_EDUCATION_CODE"
		Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

#Region " Property Definitions "

		Dim ProductId As LongValuePropertyInfo = New LongValuePropertyInfo
		With ProductId
			.Name = "ProductId"
			.ColumnName = "PRODUCT_ID"
			.Type = GetType(Long)
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Product Id"
			.Description = "Product Id"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			' KeyPosition 1 here and 2 on CECreditTypeCode form a two-part key in that order.
			' Every other column uses 0 and is not part of the key.
			.KeyPosition = 1
			.AccessModifier = AccessModifiers.ReadWrite
			.DefaultValue = 0
			.MinValue = 0
			' Allowed range is 0 through twelve nines. The default of 0 sits at the lower bound.
			.MaxValue = 999999999999
		End With
		Schema.Add(ProductId)

		Dim CECreditTypeCode As StringValuePropertyInfo = New StringValuePropertyInfo
		With CECreditTypeCode
			.Name = "CECreditTypeCode"
			.ColumnName = "CE_CREDIT_TYPE_CODE"
			.Type = GetType( String )
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Ce Credit Type Code"
			.Description = "Ce Credit Type Code"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 2
			.AccessModifier = AccessModifiers.ReadWrite
			' Limited to 24 characters, and it is required because it is the second key part.
			.MaxLength = 24
		End With
		Schema.Add(CECreditTypeCode)

		Dim ActivityId As StringValuePropertyInfo = New StringValuePropertyInfo
		With ActivityId
			.Name = "ActivityId"
			.ColumnName = "ACTIVITY_ID"
			.Type = GetType( String )
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Activity Id"
			.Description = "Activity Id"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.ReadWrite
			' The only data column here that is neither required nor part of the key, and it
			' allows up to 8000 characters.
			.MaxLength = 8000
		End With
		Schema.Add(ActivityId)

		' Audit column stored as ADDOPER. It is required but has no default in this schema, so it
		' must be supplied before a record is complete.
		Dim AddedBy As StringValuePropertyInfo = New StringValuePropertyInfo
		With AddedBy
			.Name = "AddedBy"
			.ColumnName = "ADDOPER"
			.Type = GetType( String )
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added By"
			.Description = "Added By"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.ReadWrite
			.MaxLength = 20
		End With
		Schema.Add(AddedBy)

		Dim AddedOn As DateValuePropertyInfo = New DateValuePropertyInfo
		With AddedOn
			.Name = "AddedOn"
			.ColumnName = "ADDDATE"
			.Type = GetType( Date )
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Added On"
			.Description = "Added On"
			.IsValueType = True
			.IsRequired = True
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.ReadWrite
			' Date.Now is read once, when this schema is built, so CreateNew sets AddedOn to each
			' new record's own creation time.
			.DefaultValue = Date.Now
		End With
		Schema.Add(AddedOn)

		' The modification audit pair, MODOPER and MODDATE, is optional, unlike the required
		' ADDOPER and ADDDATE pair.
		Dim ChangedBy As StringValuePropertyInfo = New StringValuePropertyInfo
		With ChangedBy
			.Name = "ChangedBy"
			.ColumnName = "MODOPER"
			.Type = GetType( String )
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
		Schema.Add(ChangedBy)

		Dim ChangedOn As DateValuePropertyInfo = New DateValuePropertyInfo
		With ChangedOn
			.Name = "ChangedOn"
			.ColumnName = "MODDATE"
			.Type = GetType( Date )
			.PropertyType = PropertyTypeEnum.DataProperty
			.Caption = "Modified On"
			.Description = "Modified On"
			.IsValueType = True
			.IsRequired = False
			.Unicode = False
			.KeyPosition = 0
			.AccessModifier = AccessModifiers.ReadWrite
		End With
		Schema.Add(ChangedOn)

		' Required, with a default of 0 and the same 0 to twelve-nines range as ProductId.
		Dim ConcurrencyId As LongValuePropertyInfo = New LongValuePropertyInfo
		With ConcurrencyId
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
			.DefaultValue = 0
			.MinValue = 0
			.MaxValue = 999999999999
		End With
		Schema.Add(ConcurrencyId)

#End Region

#Region " Add Schema "

		' Nothing is registered until every property has been added, so the schema is complete
		' once it reaches Schemas.
		Schemas.Add(Schema)

#End Region

	End Sub

	''' <summary>
	''' Resolves the concrete item type through App, then looks for a public static
	''' PropertyDescriptors method on it. FlattenHierarchy lets the lookup also find a method
	''' declared on a base type. When that method is found, it is invoked with no instance and no
	''' arguments. Otherwise the properties TypeDescriptor reports for the type are returned.
	''' </summary>
	Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
		Dim DescriptorMethod As MethodInfo
		Dim ItemType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedProductEducationCode))
		DescriptorMethod = ItemType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
		If DescriptorMethod Is Nothing Then
			Return TypeDescriptor.GetProperties(ItemType)
		Else
			Return CType(DescriptorMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
		End If
	End Function

#End Region

End Class

#End Region

#Region " User Defined Product Education Code  "

''' <summary>
''' Holds one row's values. Each property passes its own name to Getter or Setter and converts the
''' stored value to the declared type.
''' </summary>
<Serializable()> _
Public Class UserDefinedProductEducationCode
	Inherits BusinessObject
	Implements IUserDefinedProductEducationCode

#Region " Constructors "

	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Passes Nothing as the row, as opposed to the overload that supplies an existing DataRow.
	''' </summary>
	Public Sub New(ByVal Container As IBusinessObjectCollection)
		MyBase.New(Container, Nothing)
	End Sub

	Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
		MyBase.New(Container, Row)
	End Sub

	Public Sub New(ByVal Schema As ISchema)
		MyBase.New(Schema)
	End Sub

	''' <summary>
	''' Deserialization constructor that hands the stored state to the base, paired with the
	''' Serializable attribute.
	''' </summary>
	Public Sub New( info As SerializationInfo, context As StreamingContext )
		MyBase.New( info, context )
	End Sub

#End Region

#Region " Properties "

	''' <summary>
	''' The name string "ProductId" must match the schema property Name. CType converts whatever
	''' Getter returns to Long.
	''' </summary>
	Public Overridable Shadows Property ProductId As Long Implements IUserDefinedProductEducationCode.ProductId
		Get
			Return CType(Getter("ProductId"), Long)
		End Get
		Set(ByVal Value As Long)
			Setter("ProductId", Value)
		End Set
	End Property

	Public Overridable Shadows Property CECreditTypeCode As String Implements IUserDefinedProductEducationCode.CECreditTypeCode
		Get
			Return CType(Getter("CECreditTypeCode"), String)
		End Get
		Set(ByVal Value As String)
			Setter("CECreditTypeCode", Value)
		End Set
	End Property

	Public Overridable Shadows Property ActivityId As String Implements IUserDefinedProductEducationCode.ActivityId
		Get
			Return CType(Getter("ActivityId"), String)
		End Get
		Set(ByVal Value As String)
			Setter("ActivityId", Value)
		End Set
	End Property

	Public Overridable Shadows Property AddedBy As String Implements IUserDefinedProductEducationCode.AddedBy
		Get
			Return CType(Getter("AddedBy"), String)
		End Get
		Set(ByVal Value As String)
			Setter("AddedBy", Value)
		End Set
	End Property

	Public Overridable Shadows Property AddedOn As Date Implements IUserDefinedProductEducationCode.AddedOn
		Get
			Return CType(Getter("AddedOn"), Date)
		End Get
		Set(ByVal Value As Date)
			Setter("AddedOn", Value)
		End Set
	End Property

	Public Overridable Shadows Property ChangedBy As String Implements IUserDefinedProductEducationCode.ChangedBy
		Get
			Return CType(Getter("ChangedBy"), String)
		End Get
		Set(ByVal Value As String)
			Setter("ChangedBy", Value)
		End Set
	End Property

	Public Overridable Shadows Property ChangedOn As Date Implements IUserDefinedProductEducationCode.ChangedOn
		Get
			Return CType(Getter("ChangedOn"), Date)
		End Get
		Set(ByVal Value As Date)
			Setter("ChangedOn", Value)
		End Set
	End Property

	Public Overridable Shadows Property ConcurrencyId As Long Implements IUserDefinedProductEducationCode.ConcurrencyId
		Get
			Return CType(Getter("ConcurrencyId"), Long)
		End Get
		Set(ByVal Value As Long)
			Setter("ConcurrencyId", Value)
		End Set
	End Property

#End Region

End Class

#End Region

#End If

End Namespace
