' Holds rows of the related-products database view as a typed collection of
' IUserDefinedGetLmsRelatedProductsView items. Fill(ProductId) puts a single ProductId condition
' on the inherited Filter and hands loading to the base Fill, while the add, create and remove
' members wrap the base collection with typed signatures. InitializeClass must run before
' InitializeSchema, because the schema takes its name from _ListInterface, which InitializeClass
' sets. InitializeSchema describes every item property once: its column, type, length or numeric
' range, whether it is required, and its key position, with ProductId as the only key.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Reflection
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedGetLmsRelatedProductsViewList
  Inherits BusinessObjectCollection
  Implements IUserDefinedGetLmsRelatedProductsViewList

#Region " Constructors "

  Public Sub New()
  End Sub

  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    ' Deserialization constructor; the stored state is passed unchanged to the base collection.
    MyBase.New(info, context)
  End Sub

#End Region

#Region " Public Properties "

  ''' <summary>
  ''' Returns a reference to an item in the collection
  ''' </summary>
  ''' <value>An item in the collection</value>
  ''' <remarks></remarks>
  Public ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedGetLmsRelatedProductsView _
      Implements IUserDefinedGetLmsRelatedProductsViewList.Item
    Get
      ' Out-of-range indexes return Nothing instead of throwing. With three items, indexes 0 to 2
      ' return items while -1 or 3 return Nothing, so callers must check the result.
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedGetLmsRelatedProductsView)
      Else
        Return Nothing
      End If
    End Get
  End Property

#End Region

#Region " Public Methods (Filling list)"

  ''' <summary>
  ''' Fills the collection with the items related to a product.
  ''' </summary>
  ''' <param name="ProductId">The product whose related items are loaded.</param>
  Public Overridable Overloads Sub Fill(ByVal ProductId As Long) _
    Implements IUserDefinedGetLmsRelatedProductsViewList.Fill
    ' The filter is reset before the Add, so the ProductId condition is the only criterion this
    ' load is given.
    Filter.Reset()
    ' The key is the property Name from the schema, not the PRODUCT_ID column, and the id goes in
    ' as text, so 1234 becomes "1234".
    Filter.Add("ProductId", CStr(ProductId))
    ' The parameterless base Fill performs the actual load using the filter just set.
    Fill()
  End Sub

#End Region

#Region " Public Methods (Add, remove)"

  ''' <summary>
  ''' Adds an item to the collection.
  ''' </summary>
  ''' <param name="Item">The item to add.</param>
  ''' <returns>The index of the item added to the collection.</returns>
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedGetLmsRelatedProductsView) As Integer _
    Implements IUserDefinedGetLmsRelatedProductsViewList.Add
    MyBase.Add(Item)
    ' The returned index assumes the base Add appends at the end. With two items already present,
    ' the new one is third and 2 is returned.
    Return Me.Count - 1
  End Function

  ''' <summary>
  ''' Adds a new and empty item to the collection
  ''' </summary>
  ''' <value>Specifies the item to edit.</value>
  Public Overridable Function AddNew() As IUserDefinedGetLmsRelatedProductsView _
    Implements IUserDefinedGetLmsRelatedProductsViewList.AddNew
    ' CreateNew builds a blank item, Add appends it and returns its index, and Item reads that
    ' index back through the typed indexer, so the caller gets the item already placed in the
    ' list.
    Return Me.Item(Add(CreateNew()))
  End Function

  Public Function CreateNew() As IUserDefinedGetLmsRelatedProductsView _
    Implements IUserDefinedGetLmsRelatedProductsViewList.CreateNew
    ' The base creates the instance; the cast throws InvalidCastException if that object does not
    ' implement the item interface.
    Return CType(MyBase.BaseCreateNew(), IUserDefinedGetLmsRelatedProductsView)
  End Function

  ''' <summary>
  ''' Removes an item from the collection.
  ''' </summary>
  ''' <param name="Item">Specifies the item to remove.</param>
  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedGetLmsRelatedProductsView) _
    Implements IUserDefinedGetLmsRelatedProductsViewList.Remove
    MyBase.Remove(Item)
  End Sub

#End Region

#Region " Public Shared Methods "

  Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
    Dim oMethod As MethodInfo
    ' The concrete item type is looked up from the interface through App rather than named
    ' directly, so this works with whatever type App returns for it.
    Dim oType As Type = App.GetAPITypeForInterface(GetType(IUserDefinedGetLmsRelatedProductsView))
    ' FlattenHierarchy lets a public Shared PropertyDescriptors method inherited from a base class
    ' be found, not just one declared on the type itself.
    oMethod = oType.GetMethod("PropertyDescriptors", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.FlattenHierarchy)
    If oMethod Is Nothing Then
      ' Without such a method, standard component-model reflection over the type's properties
      ' supplies the descriptors.
      Return TypeDescriptor.GetProperties(oType)
    Else
      ' The method is invoked with no target and no arguments, so the method found must be Shared
      ' and parameterless.
      Return CType(oMethod.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End If
  End Function

#End Region

#Region " Private Methods "

  Protected Overrides Sub InitializeClass()
    ' A name that is already set, such as one passed to the Name constructor, is kept; only an
    ' empty name gets the default.
    If Me.Name.Length = 0 Then Me.Name = "UserDefinedGetLmsRelatedProductsViewList"
    Me.CALNENIXNamespace = Enumerations.NamespaceEnum.UserDefinedInfo
    _ListInterface = GetType(IUserDefinedGetLmsRelatedProductsViewList)
    ' Each concrete type is resolved from its interface through App, so the types in use follow
    ' what App returns rather than being fixed in this class.
    _ListType = App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedGetLmsRelatedProductsView)
    _ItemType = App.GetAPITypeForInterface(_ItemInterface)
  End Sub

  Protected Overrides Sub InitializeSchema()
    Dim Schema As ISchema
    Dim pi As IPropertyInfo
    Dim oVpi_StringValuePropertyInfo As StringValuePropertyInfo
    Dim oVpi_LongValuePropertyInfo As LongValuePropertyInfo
    Dim oVpi_BooleanValuePropertyInfo As BooleanValuePropertyInfo


#Region " Initialize Schema "

    Schema = New CALNENIX.API.Core.Schema
    ' This uses _ListInterface, so InitializeClass has to have run first; otherwise this line
    ' would hit a null reference.
    Schema.Name = Me._ListInterface.FullName
    Schema.ItemCaption = "USR_Get_LMS_Related_Products_VW"
    ' Caption and table both name the database view, and DatabaseObjectType marks it as a view
    ' rather than a table.
    Schema.TableName = "USR_Get_LMS_Related_Products_VW"
    Schema.DatabaseObjectType = DatabaseObjectTypeEnum.View

#End Region

#Region " Initialize Property ProductId "

    oVpi_LongValuePropertyInfo = New LongValuePropertyInfo
    With oVpi_LongValuePropertyInfo
      .Name = "ProductId"
      .ColumnName = "PRODUCT_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Product Id"
      .Description = "Product Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' KeyPosition 1 makes ProductId the first and only key column; every other property below
      ' uses 0, which leaves it out of the key.
      .KeyPosition = 1
      .AccessModifier = AccessModifiers.InternalAndPublic
      .DefaultValue = 0
      .MinValue = 0
      ' The accepted range is 0 to 999999999999, twelve digits, well within Long, and the default
      ' is 0.
      .MaxValue = 999999999999
    End With
    pi = oVpi_LongValuePropertyInfo
    ' Each block creates a fresh info object and hands it to pi, so no setting from one property
    ' carries into the next; the same locals are reused for every property.
    oVpi_LongValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property ParentProduct "

    ' ParentProduct is required text of at most 24 characters, the same limit as ProductCode.
    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "ParentProduct"
      .ColumnName = "PARENT_PRODUCT"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Parent Product"
      .Description = "Parent Product"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 24
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property OrganizationUnitId "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "OrganizationUnitId"
      .ColumnName = "ORG_UNIT_ID"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Org Unit Id"
      .Description = "Org Unit Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      ' Length limits differ per column: 8 for the two organization ids, 4 for Subsystem, 500 for
      ' ShortName and 1000 for LongName.
      .MaxLength = 8
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property OrganizationId "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "OrganizationId"
      .ColumnName = "ORG_ID"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Org Id"
      .Description = "Org Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 8
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property ProductCode "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "ProductCode"
      .ColumnName = "PRODUCT_CODE"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Product Code"
      .Description = "Product Code"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 24
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property Subsystem "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "Subsystem"
      .ColumnName = "SUBSYSTEM"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Subsystem"
      .Description = "Subsystem"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 4
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property ShortName "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "ShortName"
      .ColumnName = "SHORT_NAME"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Short Name"
      .Description = "Short Name"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 500
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property LongName "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "LongName"
      .ColumnName = "LONG_NAME"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Long Name"
      .Description = "Long Name"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 1000
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property ProductUrl "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "ProductUrl"
      .ColumnName = "PRODUCT_URL"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Product Url"
      .Description = "Product Url"
      .IsValueType = True
      ' ProductUrl and every property after it are optional; the eight properties before it are
      ' required.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 150
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property WebLongTextId "

    oVpi_LongValuePropertyInfo = New LongValuePropertyInfo
    With oVpi_LongValuePropertyInfo
      .Name = "WebLongTextId"
      .ColumnName = "WEB_LONG_TEXT_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Web Long Text Id"
      .Description = "Web Long Text Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .DefaultValue = 0
      .MinValue = 0
      ' This uses the same 0 to 999999999999 range and 0 default as ProductId, but it is not
      ' required and not part of the key.
      .MaxValue = 999999999999
    End With
    pi = oVpi_LongValuePropertyInfo
    oVpi_LongValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property WebShortTextId "

    oVpi_LongValuePropertyInfo = New LongValuePropertyInfo
    With oVpi_LongValuePropertyInfo
      .Name = "WebShortTextId"
      .ColumnName = "WEB_SHORT_TEXT_ID"
      .Type = GetType(Long)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Web Short Text Id"
      .Description = "Web Short Text Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .DefaultValue = 0
      .MinValue = 0
      .MaxValue = 999999999999
    End With
    pi = oVpi_LongValuePropertyInfo
    oVpi_LongValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property Listprice "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "Listprice"
      .ColumnName = "LISTPRICE"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Listprice"
      .Description = "Listprice"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      ' Prices are kept as strings of up to 8000 characters, not as numbers, so the item's
      ' Listprice and Memberprice properties return text.
      .MaxLength = 8000
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property Memberprice "

    oVpi_StringValuePropertyInfo = New StringValuePropertyInfo
    With oVpi_StringValuePropertyInfo
      .Name = "Memberprice"
      .ColumnName = "MEMBERPRICE"
      .Type = GetType(String)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Memberprice"
      .Description = "Memberprice"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      .MaxLength = 8000
    End With
    pi = oVpi_StringValuePropertyInfo
    oVpi_StringValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Initialize Property UserDefinedLmsRelatedFlag "

    oVpi_BooleanValuePropertyInfo = New BooleanValuePropertyInfo
    With oVpi_BooleanValuePropertyInfo
      .Name = "UserDefinedLmsRelatedFlag"
      .ColumnName = "USR_LMS_RELATED_FLAG"
      .Type = GetType(Boolean)
      .PropertyType = PropertyTypeEnum.DataMember
      .Caption = "Lms Related Flag"
      .Description = "Lms Related Flag"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = AccessModifiers.InternalAndPublic
      ' A Boolean column with a default of False and no range or length settings.
      .DefaultValue = False
    End With
    pi = oVpi_BooleanValuePropertyInfo
    oVpi_BooleanValuePropertyInfo = Nothing
    Schema.Add(pi) 'Add property to schema.

#End Region

#Region " Add Schema to Schemas "

    ' The schema is registered only after all fourteen properties have been added, so this method
    ' never hands out a partly built schema.
    Me.Schemas.Add(Schema) 'Add schema to schemas.

#End Region

  End Sub

#End Region

End Class
End Namespace
