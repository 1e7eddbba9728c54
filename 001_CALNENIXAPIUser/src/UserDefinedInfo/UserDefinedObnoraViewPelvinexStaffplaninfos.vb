' Holds the rows of the USR_OBNORA_VW_PELVINEX_StaffPlanInfo view as a typed collection of staff
' plan items. InitializeClass names the list and resolves the concrete list and item classes from
' their interfaces through Global.App. InitializeSchema then maps property names to view columns,
' with their types, limits and key positions. A caller normally uses Fill(StaffId, PlanId,
' LocationId), which replaces the filter with those three values and runs the base load. The typed
' Item, Add, AddNew, CreateNew and Remove members wrap the untyped base operations with casts to
' the item interface.
Imports System
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
''' <summary>
''' Collection of rows from the USR_OBNORA_VW_PELVINEX_StaffPlanInfo view; each item is an
''' IUserDefinedObnoraViewPelvinexStaffplaninfo.
''' </summary>
<Serializable()> _
Public Class UserDefinedObnoraViewPelvinexStaffplaninfos
  Inherits BusinessObjectCollection
  Implements IUserDefinedObnoraViewPelvinexStaffplaninfos


#Region " Constructors "

  ''' <summary>
  ''' The constructors only forward to the base; every piece of per-class setup is in
  ''' InitializeClass and InitializeSchema.
  ''' </summary>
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
#End Region

#Region " List Class Methods / Properties "
  ''' <summary>
  ''' A Name that is already set is kept; only an empty one is replaced with the class name.
  ''' </summary>
  Protected Overrides Sub InitializeClass()

    If Me.Name.Length = 0 Then
      Me.Name = "UserDefinedObnoraViewPelvinexStaffplaninfos"
    End If
    Me.CALNENIXNamespace = CALNENIX.Enumerations.NamespaceEnum.USR_OBNORA
    Me._ListInterface = GetType(IUserDefinedObnoraViewPelvinexStaffplaninfos)
    ' The concrete type is looked up from the interface rather than written in, so Global.App's
    ' mapping decides which class is built. InitializeSchema reads _ListInterface.FullName, so it
    ' depends on this assignment.
    Me._ListType = [Global].App.GetAPITypeForInterface(Me._ListInterface)
    Me._ItemInterface = GetType(IUserDefinedObnoraViewPelvinexStaffplaninfo)
    Me._ItemType = [Global].App.GetAPITypeForInterface(Me._ItemInterface)
  End Sub

  ''' <summary>
  ''' Out-of-range indexes return Nothing instead of reaching the base indexer. For example, with
  ''' three items, both 3 and -1 return Nothing. Since And does not short-circuit, both comparisons
  ''' are always evaluated.
  ''' </summary>
  Default Public Overloads ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexStaffplaninfo Implements IUserDefinedObnoraViewPelvinexStaffplaninfos.Item
    Get
      If (nIndex >= 0) And (nIndex < Me.Items.Count()) Then
        Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewPelvinexStaffplaninfo)
      Else
        Return Nothing
      End If
    End Get
  End Property


  ''' <summary>
  ''' Reset runs first so that filter entries from an earlier call are not combined with these. The
  ''' decimals are turned into strings with CStr, which uses the current culture; for example,
  ''' PlanId 42D becomes "42".
  ''' </summary>
  Public Overridable Overloads Sub Fill(ByVal StaffId As String, ByVal PlanId As Decimal, ByVal LocationId As Decimal) Implements IUserDefinedObnoraViewPelvinexStaffplaninfos.Fill
    ' This version of Fill adds any parameters to the Filter
    ' collection and then calls the default fill method
    Filter.Reset()
    Filter.Add("StaffId", StaffId)
    Filter.Add("PlanId", CStr(PlanId))
    Filter.Add("LocationId", CStr(LocationId))
    Me.Fill()
  End Sub

  ''' <summary>
  ''' Returns Count - 1, which is the last slot once the base Add has run.
  ''' </summary>
  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexStaffplaninfo) As Integer Implements IUserDefinedObnoraViewPelvinexStaffplaninfos.Add
    MyBase.Add(CType(Item, IBusinessObject))
    Return Me.Count - 1
  End Function
  ''' <summary>
  ''' Creates the item, adds it, and reads it back through the range-checked Item. For example, on
  ''' an empty list Add returns 0 and Item(0) returns the new object.
  ''' </summary>
  Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexStaffplaninfo Implements IUserDefinedObnoraViewPelvinexStaffplaninfos.[AddNew]
    Return Me.Item(Me.Add(CreateNew()))
  End Function

  ''' <summary>
  ''' Shadows hides the base CreateNew so callers get the item interface. The cast throws
  ''' InvalidCastException if BaseCreateNew returns an object that does not implement it.
  ''' </summary>
  Public Shadows Function CreateNew() As IUserDefinedObnoraViewPelvinexStaffplaninfo Implements IUserDefinedObnoraViewPelvinexStaffplaninfos.CreateNew
    Return CType(Me.BaseCreateNew(), IUserDefinedObnoraViewPelvinexStaffplaninfo)
  End Function

  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexStaffplaninfo) Implements IUserDefinedObnoraViewPelvinexStaffplaninfos.Remove
    MyBase.Remove(CType(Item, IBusinessObject))
  End Sub

#End Region

#Region " Schema "

  ''' <summary>
  ''' Builds a single schema whose table name and caption are the view name. It is flagged as a
  ''' View, and each entry links a property Name to its ColumnName.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim _Schema As ISchema
    Dim _Item As PropertyInfo
    _Schema = New Schema
    _Schema.Name = Me._ListInterface.FullName
    _Schema.ItemCaption = "USR_OBNORA_VW_PELVINEX_StaffPlanInfo"
    _Schema.TableName = "USR_OBNORA_VW_PELVINEX_StaffPlanInfo"
    _Schema.DatabaseObjectType = CALNENIX.API.Core.DatabaseObjectTypeEnum.View

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "StaffId"
    .ColumnName = "STAFF_ID"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Staff Id"
    .Description = "Staff Id"
    .IsValueType = True
    .IsRequired = True
    .Unicode = False
    ' The key columns are StaffId (1), PlanId (3) and LocationId (4), the same three that Fill
    ' filters on. Every other column has KeyPosition 0.
    .KeyPosition = 1
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 20
    End With
    _Schema.Add(_Item)
    ' Strings.StaffName

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "StaffName"
    .ColumnName = "STAFF_NAME"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Staff Name"
    .Description = "Staff Name"
    .IsValueType = True
    .IsRequired = False
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 80
    End With
    _Schema.Add(_Item)
    ' Integers.PlanId

    _Item = New DecimalValuePropertyInfo
    With CType(_Item, DecimalValuePropertyInfo)
    .Name = "PlanId"
    .ColumnName = "PLAN_ID"
    .Type = GetType(Decimal)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Plan Id"
    .Description = "Plan Id"
    .IsValueType = True
    .IsRequired = True
    .Unicode = False
    .KeyPosition = 3
    .AccessModifier = Enumerations.AccessModifiers.Public
    ' The decimal columns default to 0 and are limited to 18 nines on either side of zero (plus or
    ' minus 999999999999999999).
    .DefaultValue = 0
    .MinValue = -999999999999999999D
    .MaxValue = 999999999999999999D
    End With
    _Schema.Add(_Item)
    ' Integers.LocationId

    _Item = New DecimalValuePropertyInfo
    With CType(_Item, DecimalValuePropertyInfo)
    .Name = "LocationId"
    .ColumnName = "LOCATION_ID"
    .Type = GetType(Decimal)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Location Id"
    .Description = "Location Id"
    .IsValueType = True
    .IsRequired = True
    .Unicode = False
    .KeyPosition = 4
    .AccessModifier = Enumerations.AccessModifiers.Public
    .DefaultValue = 0
    .MinValue = -999999999999999999D
    .MaxValue = 999999999999999999D
    End With
    _Schema.Add(_Item)

    ' Type is required. Like several other text columns here, it allows up to 8000 characters,
    ' while the ID columns are capped at 12 or 20.
    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
      .Name = "Type"
      .ColumnName = "TYPE"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
      .Caption = "Type"
      .Description = "Type"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MaxLength = 8000
    End With
    _Schema.Add(_Item)

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
      .Name = "LocationName"
      .ColumnName = "LOCATION_NAME"
      .Type = GetType(String)
      .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
      .Caption = "Location Name"
      .Description = "Location Name"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MaxLength = 8000
    End With
    _Schema.Add(_Item)
    ' Strings.CustomerMasterCustomerId

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "CustomerMasterCustomerId"
    .ColumnName = "CUSTOMER_MASTER_CUSTOMER_ID"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Customer Master Customer Id"
    .Description = "Customer Master Customer Id"
    .IsValueType = True
    .IsRequired = True
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 12
    End With
    _Schema.Add(_Item)
    ' Integers.CustomerSubcustomerId

    _Item = New DecimalValuePropertyInfo
    ' Required decimal with the same default and range as PlanId, but it is not part of the key.
    With CType(_Item, DecimalValuePropertyInfo)
    .Name = "CustomerSubcustomerId"
    .ColumnName = "CUSTOMER_SUB_CUSTOMER_ID"
    .Type = GetType(Decimal)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Customer Sub Customer Id"
    .Description = "Customer Sub Customer Id"
    .IsValueType = True
    .IsRequired = True
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .DefaultValue = 0
    .MinValue = -999999999999999999D
    .MaxValue = 999999999999999999D
    End With
    _Schema.Add(_Item)
    ' Strings.CustomerName

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "CustomerName"
    .ColumnName = "CUSTOMER_NAME"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Customer Name"
    .Description = "Customer Name"
    .IsValueType = True
    .IsRequired = True
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 8000
    End With
    _Schema.Add(_Item)
    ' Strings.ContactMasterCustomerId

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "ContactMasterCustomerId"
    .ColumnName = "CONTACT_MASTER_CUSTOMER_ID"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Contact Master Customer Id"
    .Description = "Contact Master Customer Id"
    .IsValueType = True
    .IsRequired = False
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 12
    End With
    _Schema.Add(_Item)
    ' Strings.ContactName

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "ContactName"
    .ColumnName = "CONTACT_NAME"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Contact Name"
    .Description = "Contact Name"
    .IsValueType = True
    .IsRequired = False
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 8000
    End With
    _Schema.Add(_Item)
    ' Strings.ContactFormattedAddress

    _Item = New StringValuePropertyInfo
    With CType(_Item, StringValuePropertyInfo)
    .Name = "ContactFormattedAddress"
    .ColumnName = "CONTACT_FORMATTED_ADDRESS"
    .Type = GetType(String)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Contact Formatted Address"
    .Description = "Contact Formatted Address"
    .IsValueType = True
    .IsRequired = False
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .MaxLength = 8000
    End With
    _Schema.Add(_Item)

    ' TotalPrice is the only decimal column that is optional.
    _Item = New DecimalValuePropertyInfo
    With CType(_Item, DecimalValuePropertyInfo)
    .Name = "TotalPrice"
    .ColumnName = "TOTAL_PRICE"
    .Type = GetType(Decimal)
    .PropertyType = CALNENIX.Enumerations.PropertyTypeEnum.Normal
    .Caption = "Total Price"
    .Description = "Total Price"
    .IsValueType = True
    .IsRequired = False
    .Unicode = False
    .KeyPosition = 0
    .AccessModifier = Enumerations.AccessModifiers.Public
    .DefaultValue = 0
    .MinValue = -999999999999999999D
    .MaxValue = 999999999999999999D
    End With
    _Schema.Add(_Item)

    ' The schema is registered only once every column has been added, so the base never sees it in
    ' a partial state.
    Me.Schemas.Add(_Schema)

  End Sub
  ''' <summary>
  ''' Resolves the concrete item type and looks for a public static PropertyDescriptors on it,
  ''' including inherited members thanks to FlattenHierarchy. If one exists, it is invoked with no
  ''' target and no arguments. Otherwise, TypeDescriptor.GetProperties reflects over the type
  ''' instead.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As PropertyDescriptorCollection
    Dim objType As System.Type
    Dim objMethodInfo As System.Reflection.MethodInfo
    objType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewPelvinexStaffplaninfo))
    objMethodInfo = objType.GetMethod("PropertyDescriptors", System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.FlattenHierarchy)
    If objMethodInfo Is Nothing Then
      Return TypeDescriptor.GetProperties(objType)
    Else
      Return CType(objMethodInfo.Invoke(Nothing, Nothing), PropertyDescriptorCollection)
    End If
  End Function
#End Region


End Class
End Namespace
