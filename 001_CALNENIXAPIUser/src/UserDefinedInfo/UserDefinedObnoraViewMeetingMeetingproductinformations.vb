' Typed collection over the USR_OBNORA_VW_MTG_MeetingProductInformation database view.
' InitializeClass names the collection and resolves concrete list and item types from their
' interfaces. InitializeSchema then builds the property-to-column map that the item getters depend
' on, and it reads _ListInterface, so InitializeClass has to run first. Fill(ProductId,
' InstrMasterCustomerId) loads rows by the two key columns. Item returns Nothing for an
' out-of-range index instead of raising, and Add, AddNew, CreateNew and Remove are typed wrappers
' over the base collection.
Imports System.Runtime.Serialization
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
<Serializable()> _
Public Class UserDefinedObnoraViewMeetingMeetingproductinformations
  Inherits BusinessObjectCollection
  Implements IUserDefinedObnoraViewMeetingMeetingproductinformations

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Scopes the collection to an organization and organization unit, both passed unchanged to the
  ''' base.
  ''' </summary>
  Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
    MyBase.New(OrgId, OrgUnitId)
  End Sub

  ''' <summary>
  ''' Creates a named collection under a parent object; InitializeClass replaces only an empty Name.
  ''' </summary>
  Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
    MyBase.New(Name, ParentObject)
  End Sub

  Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
    MyBase.New(info, context)
  End Sub

  Protected Overrides Sub InitializeClass()
    ' A Name that is already set is kept; only an empty one gets the class name as a default.
    If Name.Length = 0 Then Name = "UserDefinedObnoraViewMeetingMeetingproductinformations"
    CALNENIXNamespace = Enumerations.NamespaceEnum.User_UserDefinedInfo
    _ListInterface = GetType(IUserDefinedObnoraViewMeetingMeetingproductinformations)
    ' The concrete types come from the interfaces via [Global].App rather than being fixed here,
    ' and PropertyDescriptors uses the same lookup for the item type.
    _ListType = [Global].App.GetAPITypeForInterface(_ListInterface)
    _ItemInterface = GetType(IUserDefinedObnoraViewMeetingMeetingproductinformation)
    _ItemType = [Global].App.GetAPITypeForInterface(_ItemInterface)

  End Sub

  Public Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMeetingMeetingproductinformation Implements IUserDefinedObnoraViewMeetingMeetingproductinformations.Item
    Get
      ' With 3 items, indexes 0 to 2 return the item, and -1 or 3 return Nothing.
      If nIndex >= 0 And nIndex < Items.Count Then
        Return CType(MyBase.Item(nIndex), IUserDefinedObnoraViewMeetingMeetingproductinformation)
      Else
        Return Nothing
      End If

    End Get
  End Property

  Public Overridable Overloads Sub Fill(ByVal ProductId As Long, ByVal InstrMasterCustomerId As String) Implements IUserDefinedObnoraViewMeetingMeetingproductinformations.Fill
    ' The filter is reset before the two key criteria are added, and then the parameterless Fill
    ' does the load with them.
    Filter.Reset()
    ' The numeric key is passed to the filter as text; for example, 1234 becomes "1234".
    Filter.Add("ProductId", CStr(ProductId))
    Filter.Add("InstrMasterCustomerId", InstrMasterCustomerId)
    Fill()
  End Sub

  Public Overridable Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMeetingMeetingproductinformation) As Integer Implements IUserDefinedObnoraViewMeetingMeetingproductinformations.Add
    MyBase.Add(Item)
    ' Returns Count - 1 as the new item's index; for example, adding to an empty collection
    ' returns 0, which AddNew passes straight to Item.
    Return Count - 1
  End Function

  Public Overridable Overloads Function AddNew() As IUserDefinedObnoraViewMeetingMeetingproductinformation Implements IUserDefinedObnoraViewMeetingMeetingproductinformations.AddNew
    ' Creates an item, appends it, and reads it back through the bounds-checked Item, so the
    ' reference returned is the one just stored at that index.
    Return Item(Add(CreateNew()))
  End Function

  Public Overloads Function CreateNew() As IUserDefinedObnoraViewMeetingMeetingproductinformation Implements IUserDefinedObnoraViewMeetingMeetingproductinformations.CreateNew
    ' CType raises InvalidCastException if the object the base creates does not implement the item
    ' interface.
    Return CType(MyBase.BaseCreateNew(), IUserDefinedObnoraViewMeetingMeetingproductinformation)
  End Function


  Public Overridable Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMeetingMeetingproductinformation) Implements IUserDefinedObnoraViewMeetingMeetingproductinformations.Remove
    MyBase.Remove(Item)
  End Sub

  ''' <summary>
  ''' Builds one schema for the view in which each PropertyInfo maps a property Name, as used by the
  ''' item's Getter calls, to a ColumnName, with its type, caption, required flag, key position and
  ''' limits. KeyPosition 1 and 2 mark the composite key, and every other property has 0.
  ''' </summary>
  Protected Overrides Sub InitializeSchema()
    Dim Schema As ISchema
    Schema = New Core.Schema
    ' The schema is named after the list interface, so _ListInterface must already be set by
    ' InitializeClass.
    Schema.Name = _ListInterface.FullName
    Schema.ItemCaption = "USR_OBNORA_VW_MTG_MeetingProductInformation"
    Schema.TableName = "USR_OBNORA_VW_MTG_MeetingProductInformation"
    Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.View

    Dim ProductIdInfo As New Core.LongValuePropertyInfo
    With ProductIdInfo
      .Name = "ProductId"
      .ColumnName = "PRODUCT_ID"
      .Type = GetType(Long)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Product Id"
      .Description = "Product Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' This is the first key part, and it is paired with InstrMasterCustomerId at position 2,
      ' which matches the two arguments of Fill.
      .KeyPosition = 1
      .AccessModifier = Enumerations.AccessModifiers.Public
      .DefaultValue = 0
      .MinValue = 0
      ' The valid range is 0 to 999999999999, which fits easily in a Long.
      .MaxValue = 999999999999
    End With
    CType(Schema, Core.IPropertyInfoList).Add(ProductIdInfo)

    Dim InstrMasterCustomerIdInfo As New Core.StringValuePropertyInfo
    With InstrMasterCustomerIdInfo
      .Name = "InstrMasterCustomerId"
      .ColumnName = "INSTR_MASTER_CUSTOMER_ID"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Instr Master Customer Id"
      .Description = "Instr Master Customer Id"
      .IsValueType = True
      .IsRequired = True
      .Unicode = False
      ' This is the second key part, so it is required and limited to 12 characters.
      .KeyPosition = 2
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MaxLength = 12
    End With
    CType(Schema, Core.IPropertyInfoList).Add(InstrMasterCustomerIdInfo)

    Dim InstructorInfo As New Core.StringValuePropertyInfo
    With InstructorInfo
      .Name = "Instructor"
      .ColumnName = "INSTRUCTOR"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Instructor"
      .Description = "Instructor"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      ' Instructor and DeptCode allow up to 8000 characters, far more than Department (50) or
      ' CourseCode (24).
      .MaxLength = 8000
    End With
    CType(Schema, Core.IPropertyInfoList).Add(InstructorInfo)

    Dim DeptCodeInfo As New Core.StringValuePropertyInfo
    With DeptCodeInfo
      .Name = "DeptCode"
      .ColumnName = "DEPT_CODE"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Dept Code"
      .Description = "Dept Code"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MaxLength = 8000
    End With
    CType(Schema, Core.IPropertyInfoList).Add(DeptCodeInfo)

    Dim DepartmentInfo As New Core.StringValuePropertyInfo
    With DepartmentInfo
      .Name = "Department"
      .ColumnName = "DEPARTMENT"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Department"
      .Description = "Department"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MaxLength = 50
    End With
    CType(Schema, Core.IPropertyInfoList).Add(DepartmentInfo)

    Dim CourseCodeInfo As New Core.StringValuePropertyInfo
    With CourseCodeInfo
      .Name = "CourseCode"
      .ColumnName = "COURSE_CODE"
      .Type = GetType(String)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Course Code"
      .Description = "Course Code"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MaxLength = 24
    End With
    CType(Schema, Core.IPropertyInfoList).Add(CourseCodeInfo)

    Dim UserDefinedOnsiteFlagInfo As New Core.BooleanValuePropertyInfo
    With UserDefinedOnsiteFlagInfo
      .Name = "UserDefinedOnsiteFlag"
      .ColumnName = "USR_ONSITE_FLAG"
      .Type = GetType(Boolean)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Onsite Flag"
      .Description = "Onsite Flag"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      ' The flag is optional and falls back to False when no value is given.
      .DefaultValue = False
    End With
    CType(Schema, Core.IPropertyInfoList).Add(UserDefinedOnsiteFlagInfo)

    Dim UserDefinedWebinarFlagInfo As New Core.BooleanValuePropertyInfo
    With UserDefinedWebinarFlagInfo
      .Name = "UserDefinedWebinarFlag"
      .ColumnName = "USR_WEBINAR_FLAG"
      .Type = GetType(Boolean)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Webinar Flag"
      .Description = "Webinar Flag"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .DefaultValue = False
    End With
    CType(Schema, Core.IPropertyInfoList).Add(UserDefinedWebinarFlagInfo)

    Dim ParticipantsInfo As New Core.IntegerValuePropertyInfo
    With ParticipantsInfo
      .Name = "Participants"
      .ColumnName = "PARTICIPANTS"
      .Type = GetType(Integer)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Participants"
      .Description = "Participants"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      ' Participants and StaffCount share the range -999999999 to 999999999, which is inside the
      ' 32-bit Integer limit of 2147483647.
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    CType(Schema, Core.IPropertyInfoList).Add(ParticipantsInfo)

    Dim TotalInfo As New Core.DecimalValuePropertyInfo
    With TotalInfo
      .Name = "Total"
      .ColumnName = "TOTAL"
      .Type = GetType(Decimal)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Total"
      .Description = "Total"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .DefaultValue = 0
      ' The D suffix makes these bounds Decimal literals to match the Decimal property type.
      .MinValue = -999999999999999999D
      .MaxValue = 999999999999999999D
    End With
    CType(Schema, Core.IPropertyInfoList).Add(TotalInfo)

    Dim StaffCountInfo As New Core.IntegerValuePropertyInfo
    With StaffCountInfo
      .Name = "StaffCount"
      .ColumnName = "STAFF_COUNT"
      .Type = GetType(Integer)
      .PropertyType = Enumerations.PropertyTypeEnum.ValueProperty
      .Caption = "Staff Count"
      .Description = "Staff Count"
      .IsValueType = True
      .IsRequired = False
      .Unicode = False
      .KeyPosition = 0
      .AccessModifier = Enumerations.AccessModifiers.Public
      .MinValue = -999999999
      .MaxValue = 999999999
    End With
    CType(Schema, Core.IPropertyInfoList).Add(StaffCountInfo)

    ' The schema is registered only after all eleven properties have been added to it.
    Schemas.Add(Schema)
  End Sub

  ''' <summary>
  ''' Returns property descriptors for the concrete item type. If that type has a public static
  ''' PropertyDescriptors method, including one inherited thanks to FlattenHierarchy, that method is
  ''' called; otherwise TypeDescriptor.GetProperties reflects over the type.
  ''' </summary>
  Public Shared Function PropertyDescriptors() As ComponentModel.PropertyDescriptorCollection
    Dim ObjectType As System.Type
    Dim md As Reflection.MethodInfo
    ObjectType = [Global].App.GetAPITypeForInterface(GetType(IUserDefinedObnoraViewMeetingMeetingproductinformation))
    md = ObjectType.GetMethod("PropertyDescriptors", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.FlattenHierarchy)
    ' Invoke gets Nothing as its target because the method was looked up as Static, so no instance
    ' is needed.
    If md Is Nothing Then Return ComponentModel.TypeDescriptor.GetProperties(ObjectType) _
    Else Return CType(md.Invoke(Nothing, Nothing), ComponentModel.PropertyDescriptorCollection)
  End Function


End Class
End Namespace
