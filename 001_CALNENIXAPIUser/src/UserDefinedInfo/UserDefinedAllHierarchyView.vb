' Maps the USR_ALL_HIERARCHY_VW database view into a list class and an item class built on the
' shared business-object framework. The list's InitializeClass picks the list and item interfaces
' and looks up their concrete types through App.GetAPITypeForInterface. InitializeSchema then
' describes every view column the base collection reads. Fill(master id, sub id) writes both key
' values into the inherited Filter and calls the base parameterless Fill to load rows. Each item
' exposes its columns only through read-only properties that fetch values by schema property name
' via Getter, so schema names and getter strings must stay identical.
Imports CALNENIX.API.Interfaces
Imports CALNENIX.API.Core

Namespace UserDefinedInfo

''' <summary>
''' Typed collection over the view; its public members wrap base collection calls and cast results
''' to IUserDefinedAllHierarchyView so callers never handle untyped business objects.
''' </summary>
<Serializable()> _
Public Class UserDefinedAllHierarchyViewList
  Inherits BusinessObjectCollection

  Implements IUserDefinedAllHierarchyViewList


#Region " Contructors "

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Each constructor only forwards its arguments to the base collection; the
  ''' SerializationInfo/StreamingContext overload lets a Serializable instance be rebuilt during
  ''' deserialization.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " InitializeClass "

  ''' <summary>
  ''' Configures the list before use; InitializeSchema reads _ListInterface, so these fields must be
  ''' set before the schema is built.
  ''' </summary>
  Protected Overrides Sub InitializeClass()

    ' A name that is already set is kept, and only an empty name is replaced by the class name.
    If Name.Length = 0 Then Name = "UserDefinedAllHierarchyViewList"
    CALNENIXNamespace = Enumerations.NamespaceEnum.User
    _ListInterface = GetType(IUserDefinedAllHierarchyViewList)
    ' Concrete types come from the interface mapping held by App rather than being named here, so
    ' the mapping decides which classes the collection instantiates.
    _ListType = App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedAllHierarchyView)
    _ItemType = App.GetAPITypeForInterface(_ItemInterface)
  End Sub

#End Region

#Region " Properties "
  ''' <summary>
  ''' Typed indexer that returns Nothing instead of throwing for a bad index, e.g. with 3 items both
  ''' Item(3) and Item(-1) yield Nothing while Item(2) returns the last one.
  ''' </summary>
  ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedAllHierarchyView Implements IUserDefinedAllHierarchyViewList.Item
    Get
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedAllHierarchyView)
      End If
      Return Nothing
    End Get
  End Property

#End Region

#Region " Fill "
  ''' <summary>
  ''' Loads rows for one customer key pair; the filter names match the schema property names
  ''' ThisMasterCustomerId and ThisSubcustomerId, which are key positions 1 and 2.
  ''' </summary>
  Public Overridable Overloads Sub Fill( _
    ByVal ThisMasterCustomerId As String, _
    ByVal ThisSubcustomerId As Decimal _
  ) Implements IUserDefinedAllHierarchyViewList.Fill
    ' Reset runs before the two Adds so that only the values passed to this call make up the
    ' filter for the following Fill.
    Filter.Reset()
    Filter.Add("ThisMasterCustomerId", ThisMasterCustomerId)
    Filter.Add("ThisSubcustomerId", ThisSubcustomerId)
    Fill()
  End Sub

#End Region

#Region " Add "
  ''' <summary>
  ''' Returns the new item's index on the assumption that the base Add appends at the end, e.g. a
  ''' list holding 4 items returns 4 after the call.
  ''' </summary>
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedAllHierarchyView) As Integer Implements IUserDefinedAllHierarchyViewList.Add
    MyBase.Add(Item)
    Return Me.Count - 1
  End Function

#End Region

#Region " AddNew "
  ''' <summary>
  ''' Chains CreateNew, Add and the typed Item indexer, so the caller gets back the very item that
  ''' was just appended.
  ''' </summary>
  Public Overridable Overloads Function AddNew() As IUserDefinedAllHierarchyView Implements IUserDefinedAllHierarchyViewList.AddNew
    Return Me.Item(Me.Add(Me.CreateNew))
  End Function

#End Region

#Region " CreateNew "
  ''' <summary>
  ''' Shadows the base CreateNew so that code using this class gets the item interface type;
  ''' creation itself is left to BaseCreateNew.
  ''' </summary>
  Public Shadows Function CreateNew() As IUserDefinedAllHierarchyView Implements IUserDefinedAllHierarchyViewList.CreateNew
    Return MyBase.BaseCreateNew()
  End Function

#End Region

#Region " Remove "
  ''' <summary>
  ''' Removes through the base collection; only the parameter type is narrowed here.
  ''' </summary>
  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedAllHierarchyView) Implements IUserDefinedAllHierarchyViewList.Remove
    MyBase.Remove(Item)
  End Sub

#End Region

  ''' <summary>
  ''' Builds the single schema that ties each item property name to a view column, its .NET type,
  ''' required flag and limits, and registers it in Schemas for the base class.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim schema As ISchema
    schema = New API.Core.Schema
    ' The schema is named after the list interface's full name, which depends on InitializeClass
    ' having run first.
    schema.Name = _ListInterface.FullName
    schema.ItemCaption = "USR_ALL_HIERARCHY_VW"
    schema.TableName = "USR_ALL_HIERARCHY_VW"
    ' Marked as a view, matching the read-only item properties, which have no setters.
    schema.DatabaseObjectType = DatabaseObjectTypeEnum.View
    '---------------------------------------------------------------------------------------------------------------------------------
    '
    '	BEGIN OF TEMPLATE : DO NOT INSERT CODE BELOW, ONLY MODIFY AS PER YOUR OBJECT REQUIREMENTS AND DESIGN
    '
    '---------------------------------------------------------------------------------------------------------------------------------
    Dim oThisMasterCustomerId As New StringValuePropertyInfo
    ' ThisMasterCustomerId and ThisSubcustomerId carry KeyPosition 1 and 2 and together form the
    ' composite key, while every other column below uses KeyPosition 0.
    With oThisMasterCustomerId
      .Name = "ThisMasterCustomerId"
      .ColumnName = "THIS_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "This Master Customer Id"
      .Description = "This Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 1
      .AccessModifier = Enumerations.AccessModifiers.Protected
      ' String columns declare a MaxLength; this key allows 12 characters, CustomerClassCode 24
      ' and most other text columns 8000.
      .MaxLength = 12
    End With
    ' The schema is cast to IPropertyInfoList to add each property; the same pattern is repeated
    ' for every column below.
    CType(schema, IPropertyInfoList).Add(oThisMasterCustomerId)

    Dim oThisSubcustomerId As New DecimalValuePropertyInfo
    With oThisSubcustomerId
      .Name = "ThisSubcustomerId"
      .ColumnName = "THIS_SUB_CUSTOMER_ID"
      .Type = GetType(Decimal)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "This Sub Customer Id"
      .Description = "This Sub Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 2
      .AccessModifier = Enumerations.AccessModifiers.Protected
      ' Decimal columns default to 0 and are bounded to plus or minus 999999999999999999, eighteen
      ' nines, the same range used for the other sub customer id columns.
      .DefaultValue = 0
      .MinValue = -999999999999999999D
      .MaxValue = 999999999999999999D
    End With
    CType(schema, IPropertyInfoList).Add(oThisSubcustomerId)

    Dim oThisName As New StringValuePropertyInfo
    With oThisName
      .Name = "ThisName"
      .ColumnName = "THIS_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "This Name"
      .Description = "This Name"
      .IsValueType = True
      ' This column and CustomerClassCode, RecordType, IsMultilevel and NonmemberSubscription are
      ' marked required, as are the two key columns.
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oThisName)

    Dim oCustomerClassCode As New StringValuePropertyInfo
    With oCustomerClassCode
      .Name = "CustomerClassCode"
      .ColumnName = "CUSTOMER_CLASS_CODE"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Customer Class Code"
      .Description = "Customer Class Code"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 24
    End With
    CType(schema, IPropertyInfoList).Add(oCustomerClassCode)

    Dim oRecordType As New StringValuePropertyInfo
    With oRecordType
      .Name = "RecordType"
      .ColumnName = "RECORD_TYPE"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Record Type"
      .Description = "Record Type"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oRecordType)

    Dim oOrganizationMasterCustomerId As New StringValuePropertyInfo
    With oOrganizationMasterCustomerId
      .Name = "OrganizationMasterCustomerId"
      .ColumnName = "ORG_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Org Master Customer Id"
      .Description = "Org Master Customer Id"
      .IsValueType = True
      ' The organization and parent columns from here through HasParent are marked optional,
      ' unlike the This* columns.
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oOrganizationMasterCustomerId)

    Dim oOrganizationSubcustomerId As New DecimalValuePropertyInfo
    With oOrganizationSubcustomerId
      .Name = "OrganizationSubcustomerId"
      .ColumnName = "ORG_SUB_CUSTOMER_ID"
      .Type = GetType(Decimal)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Org Sub Customer Id"
      .Description = "Org Sub Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .DefaultValue = 0
      .MinValue = -999999999999999999D
      .MaxValue = 999999999999999999D
    End With
    CType(schema, IPropertyInfoList).Add(oOrganizationSubcustomerId)

    Dim oOrganizationName As New StringValuePropertyInfo
    With oOrganizationName
      .Name = "OrganizationName"
      .ColumnName = "ORG_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Org Name"
      .Description = "Org Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oOrganizationName)

    ' ImmedParentMasterCustomerId has no matching sub id or name column, unlike
    ' ParentMasterCustomerId, which is followed by ParentSubcustomerId and ParentName.
    Dim oImmedParentMasterCustomerId As New StringValuePropertyInfo
    With oImmedParentMasterCustomerId
      .Name = "ImmedParentMasterCustomerId"
      .ColumnName = "IMMED_PARENT_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Immed Parent Master Customer Id"
      .Description = "Immed Parent Master Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oImmedParentMasterCustomerId)

    Dim oParentMasterCustomerId As New StringValuePropertyInfo
    With oParentMasterCustomerId
      .Name = "ParentMasterCustomerId"
      .ColumnName = "PARENT_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Parent Master Customer Id"
      .Description = "Parent Master Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oParentMasterCustomerId)

    Dim oParentSubcustomerId As New DecimalValuePropertyInfo
    With oParentSubcustomerId
      .Name = "ParentSubcustomerId"
      .ColumnName = "PARENT_SUB_CUSTOMER_ID"
      .Type = GetType(Decimal)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Parent Sub Customer Id"
      .Description = "Parent Sub Customer Id"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .DefaultValue = 0
      .MinValue = -999999999999999999D
      .MaxValue = 999999999999999999D
    End With
    CType(schema, IPropertyInfoList).Add(oParentSubcustomerId)

    Dim oParentName As New StringValuePropertyInfo
    With oParentName
      .Name = "ParentName"
      .ColumnName = "PARENT_NAME"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Parent Name"
      .Description = "Parent Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oParentName)

    ' HasParent is declared as a String rather than a Boolean, so callers receive the view's text
    ' value as is; IsMultilevel and NonmemberSubscription are handled the same way.
    Dim oHasParent As New StringValuePropertyInfo
    With oHasParent
      .Name = "HasParent"
      .ColumnName = "HAS_PARENT"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Has Parent"
      .Description = "Has Parent"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oHasParent)

    Dim oIsMultilevel As New StringValuePropertyInfo
    With oIsMultilevel
      .Name = "IsMultilevel"
      .ColumnName = "IS_MULTILEVEL"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Is Multilevel"
      .Description = "Is Multilevel"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oIsMultilevel)

    Dim oNonmemberSubscription As New StringValuePropertyInfo
    With oNonmemberSubscription
      .Name = "NonmemberSubscription"
      ' Name, the key Getter uses, differs here from ColumnName, the view column, so renaming
      ' either one alone would break the mapping.
      .ColumnName = "NONMEMBER_SUB"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Nonmember Sub"
      .Description = "Nonmember Sub"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Protected
      .MaxLength = 8000
    End With
    CType(schema, IPropertyInfoList).Add(oNonmemberSubscription)

    ' Added only after all property infos are attached, so the schema is complete once it is
    ' registered.
    Schemas.Add(schema)
    '---------------------------------------------------------------------------------------------------------------------------------
    '
    '	END OF TEMPLATE
    '
    '---------------------------------------------------------------------------------------------------------------------------------
  End Sub

#Region " PropertyDescriptors "
  ''' <summary>
  ''' Shared helper that lists the item properties without needing an instance, for example to set
  ''' up bound columns before any data is loaded.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As System.ComponentModel.PropertyDescriptorCollection
    Dim Type As Type
    Dim oMethod As System.Reflection.MethodInfo

    ' Works on the concrete item type mapped to the interface, so the result follows App's
    ' mapping.
    Type = App.GetAPITypeForInterface(GetType(IUserDefinedAllHierarchyView))
    ' FlattenHierarchy lets a public Shared PropertyDescriptors method inherited by the item type
    ' be found as well as one declared on it.
    oMethod = Type.GetMethod( _
      "PropertyDescriptors", _
      System.Reflection.BindingFlags.Static _
      Or System.Reflection.BindingFlags.Public _
      Or System.Reflection.BindingFlags.FlattenHierarchy _
    )
    If oMethod Is Nothing Then
      ' If no such method exists, the component model's reflection over the type's public
      ' properties is used instead.
      Return System.ComponentModel.TypeDescriptor.GetProperties(Type)
    Else
      ' The method is static, so it is invoked with no target and no arguments, and its result is
      ' cast to the descriptor collection.
      Return CType(oMethod.Invoke(Nothing, Nothing), System.ComponentModel.PropertyDescriptorCollection)
    End If
  End Function

#End Region

End Class

''' <summary>
''' One row of the view; every property is read-only and goes through Getter using the names the
''' list's schema defines.
''' </summary>
<Serializable()> _
Public Class  UserDefinedAllHierarchyView 
  Inherits BusinessObject 

  Implements IUserDefinedAllHierarchyView 

#Region " Contructors "
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Creates an item attached to a collection but with no backing DataRow.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection)
    MyBase.New(Container, Nothing)
  End Sub

  ''' <summary>
  ''' Creates an item bound to an existing DataRow of the owning collection, the form used when rows
  ''' are loaded.
  ''' </summary>
  Public Sub New(ByVal Container As IBusinessObjectCollection ,ByVal Row As DataRow)
    MyBase.New(Container, Row)
  End Sub

  Public Sub New(ByVal Schema As ISchema)
    MyBase.New(Schema)
  End Sub
  Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
    MyBase.New(info, context)
  End Sub

#End Region

#Region " Properties "
		Public Overridable ReadOnly  Property ThisMasterCustomerId() As String Implements IUserDefinedAllHierarchyView.ThisMasterCustomerId
      Get
				' Getter returns an Object that CType converts; the string passed must equal a
				' schema property name.
				Return CType(Me.Getter("ThisMasterCustomerId"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property ThisSubcustomerId() As Decimal Implements IUserDefinedAllHierarchyView.ThisSubcustomerId
      Get
				' If Getter returns Nothing, CType converts it to Decimal 0 rather than failing,
				' matching the schema default.
				Return CType(Me.Getter("ThisSubcustomerId"),Decimal)
      End Get
    End Property
		Public Overridable ReadOnly  Property ThisName() As String Implements IUserDefinedAllHierarchyView.ThisName
      Get
				Return CType(Me.Getter("ThisName"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property CustomerClassCode() As String Implements IUserDefinedAllHierarchyView.CustomerClassCode
      Get
				Return CType(Me.Getter("CustomerClassCode"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property RecordType() As String Implements IUserDefinedAllHierarchyView.RecordType
      Get
				Return CType(Me.Getter("RecordType"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property OrganizationMasterCustomerId() As String Implements IUserDefinedAllHierarchyView.OrganizationMasterCustomerId
      Get
				' OrganizationMasterCustomerId is optional in the schema, so this getter may find
				' no value for a row.
				Return CType(Me.Getter("OrganizationMasterCustomerId"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property OrganizationSubcustomerId() As Decimal Implements IUserDefinedAllHierarchyView.OrganizationSubcustomerId
      Get
				' OrganizationSubcustomerId reads the optional ORG_SUB_CUSTOMER_ID column the same
				' way as ThisSubcustomerId.
				Return CType(Me.Getter("OrganizationSubcustomerId"),Decimal)
      End Get
    End Property
		Public Overridable ReadOnly  Property OrganizationName() As String Implements IUserDefinedAllHierarchyView.OrganizationName
      Get
				Return CType(Me.Getter("OrganizationName"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property ImmedParentMasterCustomerId() As String Implements IUserDefinedAllHierarchyView.ImmedParentMasterCustomerId
      Get
				' ImmedParentMasterCustomerId and ParentMasterCustomerId are separate schema
				' entries and must keep distinct names.
				Return CType(Me.Getter("ImmedParentMasterCustomerId"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property ParentMasterCustomerId() As String Implements IUserDefinedAllHierarchyView.ParentMasterCustomerId
      Get
				Return CType(Me.Getter("ParentMasterCustomerId"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property ParentSubcustomerId() As Decimal Implements IUserDefinedAllHierarchyView.ParentSubcustomerId
      Get
				' ParentSubcustomerId follows the same Decimal conversion as the other sub
				' customer id getters.
				Return CType(Me.Getter("ParentSubcustomerId"),Decimal)
      End Get
    End Property
		Public Overridable ReadOnly  Property ParentName() As String Implements IUserDefinedAllHierarchyView.ParentName
      Get
				Return CType(Me.Getter("ParentName"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property HasParent() As String Implements IUserDefinedAllHierarchyView.HasParent
      Get
				' Returns the HAS_PARENT text as stored, with no conversion to Boolean.
				Return CType(Me.Getter("HasParent"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property IsMultilevel() As String Implements IUserDefinedAllHierarchyView.IsMultilevel
      Get
				' IsMultilevel is required in the schema but is still returned as text.
				Return CType(Me.Getter("IsMultilevel"),String)
      End Get
    End Property
		Public Overridable ReadOnly  Property NonmemberSubscription() As String Implements IUserDefinedAllHierarchyView.NonmemberSubscription
      Get
				' Uses the property name NonmemberSubscription, not the column name NONMEMBER_SUB.
				Return CType(Me.Getter("NonmemberSubscription"),String)
      End Get
    End Property

#End Region

End Class
End Namespace
