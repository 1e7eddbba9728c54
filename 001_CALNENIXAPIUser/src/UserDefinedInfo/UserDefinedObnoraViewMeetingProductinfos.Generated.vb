' Holds and loads USR_OBNORA_VW_MTG_ProductInfo items as a typed collection. InitializeClass fills
' in the name, the namespace and the list and item interfaces, and resolves their concrete types
' through Global.App. InitializeSchema relies on that, since it reads _ListInterface, and
' describes the view's seven columns with ProductId as the key. Fill(ProductId) rebuilds the
' filter and then runs the general load. The Add, AddNew, CreateNew and Remove wrappers give the
' base collection's methods typed signatures. PropertyDescriptors serves data binding without
' needing an instance.
Imports Microsoft.VisualBasic
Imports System

Imports CALNENIX.Enumerations
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

<Serializable()> _
Public Class UserDefinedObnoraViewMeetingProductinfos
  Inherits BusinessObjectCollection
  Implements IUserDefinedObnoraViewMeetingProductinfos

#Region "Constructors"

  ''' <exclude />
  Public Sub New()
    MyBase.New()
  End Sub
  ''' <exclude />
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub
  ''' <exclude />
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub
  ''' <exclude />
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region "Initialize"

  ''' <exclude />
  Protected Overrides Sub InitializeClass()
    ' Keeps any name already set; only an empty name is replaced by the class's own name.
    If Name.Length = 0 Then
      Name = "UserDefinedObnoraViewMeetingProductinfos"
    End If
    CALNENIXNamespace = Global.CALNENIX.Enumerations.NamespaceEnum.User
    _ListInterface = GetType(IUserDefinedObnoraViewMeetingProductinfos)
    ' The concrete list and item types are looked up from the interfaces at run time through
    ' Global.App, rather than written as GetType of these classes.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedObnoraViewMeetingProductinfo)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

  End Sub

#End Region

#Region "Item"

  ''' <exclude />
  Default Public Shadows ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMeetingProductinfo Implements IUserDefinedObnoraViewMeetingProductinfos.Item
    'Indexed get property
    Get
      ' Out-of-range indexes, including negatives and Count itself, return Nothing instead of
      ' throwing; with 3 items, index 3 gives Nothing.
      If (nIndex >= 0) And (nIndex < Me.Items.Count) Then
        Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewMeetingProductinfo)
      End If
      Return Nothing
    End Get
  End Property

#End Region

#Region "Methods"
  ''' <exclude />
  Public Overridable Overloads Sub Fill(ByVal ProductId As Long) Implements IUserDefinedObnoraViewMeetingProductinfos.Fill

    ' Clears conditions left by an earlier call before this one is added.
    Filter.Reset()

    ' Filter values are strings, so the Long is converted with CStr; 1234 becomes "1234".
    Filter.Add("ProductId", CStr(ProductId))
    ' Runs the parameterless Fill overload with the filter just built.
    Fill()

  End Sub

#End Region 'Methods

#Region "Collection Methods"

  ''' <exclude />
  Public Overridable Shadows Function Add(ByVal Item As IUserDefinedObnoraViewMeetingProductinfo) As Integer Implements IUserDefinedObnoraViewMeetingProductinfos.Add
    MyBase.Add(Item)
    ' The index is taken as Count - 1, which holds only when the base Add appends at the end; with
    ' 2 items before the call, it returns 2.
    Return MyBase.Count - 1
  End Function

  ''' <exclude />
  Public Overridable Shadows Function AddNew() As IUserDefinedObnoraViewMeetingProductinfo Implements IUserDefinedObnoraViewMeetingProductinfos.AddNew
    ' Creates an item, appends it, then reads it back through the bounds-checked indexer at the
    ' returned index.
    Return Me.Item(Add(CreateNew()))
  End Function

  ''' <exclude />
  Public Shadows Function CreateNew() As IUserDefinedObnoraViewMeetingProductinfo Implements IUserDefinedObnoraViewMeetingProductinfos.CreateNew
    ' BaseCreateNew returns an untyped object; the cast throws InvalidCastException if the item
    ' type resolved in InitializeClass does not implement the item interface.
    Return CType(BaseCreateNew(), IUserDefinedObnoraViewMeetingProductinfo)
  End Function


  ''' <exclude />
  Public Overridable Shadows Sub Remove(ByVal Item As IUserDefinedObnoraViewMeetingProductinfo) Implements IUserDefinedObnoraViewMeetingProductinfos.Remove
    MyBase.Remove(Item)
  End Sub

#End Region

#Region "Schema"

	''' <exclude />
	Protected Overrides Sub InitializeSchema()
    ' Needs InitializeClass to have set _ListInterface first, because its FullName becomes the
    ' schema name.
    Dim mySchema As ISchema = New Schema()
		mySchema.Name = _ListInterface.FullName
    mySchema.ItemCaption = "USR_OBNORA_VW_MTG_ProductInfo"
    mySchema.TableName = "USR_OBNORA_VW_MTG_ProductInfo"
    mySchema.DatabaseObjectType = DatabaseObjectTypeEnum.View

    Dim mProductId As PropertyInfo
    mProductId = New LongValuePropertyInfo
    With CType(mProductId, LongValuePropertyInfo)
      .Name = "ProductId"
      .ColumnName = "PRODUCT_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
      .Caption = "Product Id"
      .Description = "Product Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' ProductId is the only property with a nonzero KeyPosition, so it alone forms the key;
      ' every other property uses 0.
      .KeyPosition = 1
      .AccessModifier = Enumerations.AccessModifiers.ReadWrite
      .DefaultValue = 0
      .MinValue = 0
      ' Allowed range is 0 to 999999999999, twelve digits, which fits easily in a Long.
      .MaxValue = 999999999999
    End With
    mySchema.Add(mProductId)

		Dim mProductCode As PropertyInfo
    mProductCode = New StringValuePropertyInfo
		With CType(mProductCode, StringValuePropertyInfo)
			.Name = "ProductCode"
      .ColumnName = "PRODUCT_CODE"
      .Type = GetType(String)
			.PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
      .Caption = "Product Code"
      .Description = "Product Code"
			.IsValueType = True
      .IsRequired = True
			.Unicode = False
      .KeyPosition = 0
			.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			' ProductCode is required and limited to 24 characters; CourseCode below has the same
			' limit but is optional.
			.MaxLength = 24
		End With
		mySchema.Add(mProductCode)

		Dim mCourseCode As PropertyInfo
    mCourseCode = New StringValuePropertyInfo
		With CType(mCourseCode, StringValuePropertyInfo)
			.Name = "CourseCode"
      .ColumnName = "COURSE_CODE"
      .Type = GetType(String)
			.PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
      .Caption = "Course Code"
      .Description = "Course Code"
			.IsValueType = True
      .IsRequired = False
			.Unicode = False
      .KeyPosition = 0
			.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			.MaxLength = 24
		End With
		mySchema.Add(mCourseCode)

		Dim mOnsiteFlag As PropertyInfo
		mOnsiteFlag = New BooleanValuePropertyInfo
    With CType(mOnsiteFlag, BooleanValuePropertyInfo)
			.Name = "OnsiteFlag"
      .ColumnName = "ONSITE_FLAG"
      .Type = GetType(Boolean)
			.PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
      .Caption = "Onsite Flag"
			.Description = "Onsite Flag"
			.IsValueType = True
      .IsRequired = True
			.Unicode = False
      .KeyPosition = 0
			.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			' Both flags are required and default to False.
			.DefaultValue = False
		End With
		mySchema.Add(mOnsiteFlag)

		Dim mWebinarFlag As PropertyInfo
		mWebinarFlag = New BooleanValuePropertyInfo
    With CType(mWebinarFlag, BooleanValuePropertyInfo)
			.Name = "WebinarFlag"
      .ColumnName = "WEBINAR_FLAG"
      .Type = GetType(Boolean)
      .PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
			.Caption = "Webinar Flag"
			.Description = "Webinar Flag"
			.IsValueType = True
      .IsRequired = True
			.Unicode = False
      .KeyPosition = 0
			.AccessModifier = Enumerations.AccessModifiers.ReadWrite
			.DefaultValue = False
		End With
		mySchema.Add(mWebinarFlag)

    Dim mOwnerCustomerId As PropertyInfo
    mOwnerCustomerId = New StringValuePropertyInfo
    With CType(mOwnerCustomerId, StringValuePropertyInfo)
      .Name = "OwnerCustomerId"
      .ColumnName = "OWNER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
      .Caption = "Owner Customer Id"
      .Description = "Owner Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadWrite
      ' The 12-character cap matches the String type used for this id on the item.
      .MaxLength = 12
    End With
    mySchema.Add(mOwnerCustomerId)

    Dim mOwnerLabelName As PropertyInfo
    mOwnerLabelName = New StringValuePropertyInfo
    With CType(mOwnerLabelName, StringValuePropertyInfo)
      .Name = "OwnerLabelName"
      .ColumnName = "OWNER_LABEL_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ColumnProperty
      .Caption = "Owner Label Name"
      .Description = "Owner Label Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.ReadWrite
      ' OwnerLabelName allows up to 8000 characters.
      .MaxLength = 8000
    End With
    mySchema.Add(mOwnerLabelName)


    ' The schema is registered only after all seven properties have been added to it.
    Schemas.Add(mySchema)

	End Sub 'InitializeSchema

#End Region

#Region "GetSchema"

  ''' <exclude />
  Public Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
    Dim mtdInfo As Reflection.MethodInfo
    Dim datatype As Type
    ' Shared, so callers can get descriptors without an instance; it asks the resolved item type
    ' first and falls back to TypeDescriptor.
    datatype = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewMeetingProductinfo))
    ' FlattenHierarchy lets a public shared PropertyDescriptors declared on a base class of the
    ' item type be found as well.
    mtdInfo = datatype.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.FlattenHierarchy)
    If mtdInfo Is Nothing Then
      Return ComponentModel.TypeDescriptor.GetProperties(datatype)
    Else
      ' Invoking with Nothing for both the target and the arguments fits a shared method with no
      ' parameters.
      Return CType(mtdInfo.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If
  End Function

#End Region

End Class

End Namespace
